''' <summary>
''' What the dialogs that both Outlook windows open share. They are laid out in English: ShowInCandidateLanguage turns
''' one right to left, with the Arabic of its texts, for an Arabic candidate. The Outlook windows (Arabic and English)
''' are reached late bound, by their names.
''' </summary>
Module mdlOutlookDialogs

    Private ReadOnly dicArabic As New Dictionary(Of String, String) From {
        {"OK", "موافق"}, {"Cancel", "إلغاء الأمر"}, {"Close", "إغلاق"}, {"Delete", "حذف"}, {"Save && Close", "حفظ وإغلاق"},
        {"Name", "الاسم"}, {"Name:", "الاسم:"}, {"Folder Name", "اسم المجلد"}, {"Create New Folder", "إنشاء مجلد جديد"},
        {"Folder contains:", "يحتوي المجلد على:"}, {"Contact Items", "عناصر جهات الاتصال"}, {"Calendar Items", "عناصر التقويم"},
        {"Task Items", "عناصر المهام"}, {"Mail and Post Items", "عناصر البريد والنشر"}, {"Note Items", "عناصر الملاحظات"},
        {"Select where to place the folder:", "حدد مكان وضع المجلد:"}, {"Properties", "خصائص"}, {"Type:", "النوع:"},
        {"Folder containing Mail and Post Items", "مجلد يحتوي على عناصر البريد والنشر"}, {"Location:", "الموقع:"},
        {"Items:", "العناصر:"}, {"unread", "غير مقروءة"}, {"Print", "طباعة"}, {"Printer:", "الطابعة:"},
        {"Default printer", "الطابعة الافتراضية"}, {"Print style:", "نمط الطباعة:"}, {"Memo Style", "نمط المذكرة"},
        {"Table Style", "نمط الجدول"}, {"Number of copies:", "عدد النسخ:"}, {"Find", "بحث"}, {"Look for:", "البحث عن:"},
        {"Find Now", "بحث الآن"}, {"From", "من"}, {"Subject", "الموضوع"}, {"Outlook Options", "خيارات Outlook"},
        {"General", "عام"}, {"Mail", "البريد"}, {"Calendar", "التقويم"}, {"People", "الأشخاص"}, {"Tasks", "المهام"},
        {"Advanced", "خيارات متقدمة"}, {"User name:", "اسم المستخدم:"}, {"Initials:", "الأحرف الأولى:"},
        {"Create Rule", "إنشاء قاعدة"}, {"When I get e-mail with all of the selected conditions", "عند تلقي بريد إلكتروني يحقق كل الشروط المحددة"},
        {"Subject contains", "يحتوي الموضوع على"}, {"Do the following", "قم بما يلي"}, {"Move the item to folder:", "نقل العنصر إلى المجلد:"},
        {"Rules and Alerts", "القواعد والتنبيهات"}, {"Rules (applied in the order shown):", "القواعد (تطبق بالترتيب المعروض):"},
        {"New Rule...", "قاعدة جديدة..."}, {"New Search Folder", "مجلد بحث جديد"}, {"Select a Search Folder:", "حدد مجلد بحث:"},
        {"Unread mail", "البريد غير المقروء"}, {"Mail flagged for follow up", "البريد الموضوع عليه علامة متابعة"},
        {"Mail either unread or flagged for follow up", "البريد غير المقروء أو الموضوع عليه علامة متابعة"},
        {"Important mail", "البريد المهم"}, {"Mail with attachments", "البريد الذي يحتوي على مرفقات"},
        {"Address Book: Contacts", "دفتر العناوين: جهات الاتصال"}, {"Select Names: Contacts", "تحديد الأسماء: جهات الاتصال"}, {"E-mail Address", "عنوان البريد الإلكتروني"},
        {"Contact Group", "مجموعة جهات اتصال"}, {"Members:", "الأعضاء:"}, {"Appointment", "موعد"}, {"Subject:", "الموضوع:"},
        {"Start time:", "وقت البدء:"}, {"End time:", "وقت الانتهاء:"}, {"Task", "مهمة"}, {"Start date:", "تاريخ البدء:"},
        {"Due date:", "تاريخ الاستحقاق:"}, {"Status:", "الحالة:"},
        {"Meeting", "اجتماع"}, {"File", "ملف"}, {"Forward", "إعادة توجيه"}, {"Forward as iCalendar", "إعادة توجيه كـ iCalendar"},
        {"High Importance", "أهمية عالية"}, {"Low Importance", "أهمية منخفضة"}, {"To...", "إلى..."}, {"Send", "إرسال"}, {"Resend", "إعادة إرسال"},
        {"Account Information", "معلومات الحساب"},
        {"Account Settings: change the settings of this account or set up more connections.", "إعدادات الحساب: تغيير إعدادات هذا الحساب أو إعداد اتصالات أخرى."},
        {"Mailbox Cleanup: manage the size of your mailbox by emptying Deleted Items and archiving.", "تنظيف علبة البريد: إدارة حجم علبة البريد بإفراغ العناصر المحذوفة والأرشفة."},
        {"Rules and Alerts: use rules and alerts to organize your incoming e-mail messages.", "القواعد والتنبيهات: استخدم القواعد والتنبيهات لتنظيم رسائل البريد الواردة."},
        {"Open", "فتح"}, {"Open Calendar: open a calendar file (.ics, .vcs).", "فتح التقويم: فتح ملف تقويم (.ics, .vcs)."},
        {"Open Outlook Data File: open an Outlook data file (.pst).", "فتح ملف بيانات Outlook: فتح ملف بيانات Outlook (.pst)."},
        {"Import/Export: import or export files and settings.", "استيراد/تصدير: استيراد الملفات والإعدادات أو تصديرها."},
        {"Print the selected message in Memo Style.", "طباعة الرسالة المحددة بنمط المذكرة."}, {"Support", "الدعم"},
        {"Print Options", "خيارات الطباعة"},
        {"Microsoft Office Help: get help using Microsoft Office.", "تعليمات Microsoft Office: الحصول على تعليمات حول استخدام Microsoft Office."},
        {"Contact Us: let us know if you need help, or how we can make Office better.", "اتصل بنا: أخبرنا إن كنت بحاجة إلى مساعدة أو كيف يمكننا تحسين Office."},
        {"About Microsoft Outlook: Microsoft Outlook 2013.", "حول Microsoft Outlook: Microsoft Outlook 2013."}}

    Public Function IsArabicCandidate() As Boolean
        Return objGlobalCandidate IsNot Nothing AndAlso objGlobalCandidate.CAN_Language = Language.Arabic
    End Function

    ''' <summary>Fills the time lists with the day's half hours, "h:mm AM" ("h:mm ص" for an Arabic candidate), as the calendar places them.</summary>
    Public Sub AddHalfHourTimes(ByVal ParamArray arrLists() As ComboBox)
        Dim arrSuffixes() As String = If(IsArabicCandidate(), {"ص", "م"}, {"AM", "PM"})
        For intHalfHour As Integer = 0 To 47
            Dim strTime As String = ((intHalfHour \ 2 + 11) Mod 12 + 1) & ":" & If(intHalfHour Mod 2 = 0, "00", "30") & " " & arrSuffixes(intHalfHour \ 24)
            For Each cmbTime As ComboBox In arrLists
                cmbTime.Items.Add(strTime)
            Next
        Next
    End Sub

    ''' <summary>For an Arabic candidate the Arabic of an English text; otherwise, or when it has none, the text.</summary>
    Public Function ArabicOf(ByVal strText As String) As String
        Dim strArabic As String = Nothing
        If IsArabicCandidate() AndAlso strText IsNot Nothing AndAlso dicArabic.TryGetValue(strText, strArabic) Then Return strArabic
        Return strText
    End Function

    Public Sub ShowInCandidateLanguage(ByVal ctlDialog As Control)
        If Not IsArabicCandidate() Then Exit Sub
        ctlDialog.RightToLeft = RightToLeft.Yes
        If TypeOf ctlDialog Is Form Then DirectCast(ctlDialog, Form).RightToLeftLayout = True
        Translate(ctlDialog)
    End Sub

    ''' <summary>The texts of the control and its children, the list views' columns and the list and combo boxes' items.</summary>
    Private Sub Translate(ByVal ctl As Control)
        ctl.Text = ArabicOf(ctl.Text)
        If TypeOf ctl Is ListView Then
            For Each col As ColumnHeader In DirectCast(ctl, ListView).Columns
                col.Text = ArabicOf(col.Text)
            Next
        ElseIf TypeOf ctl Is ListBox OrElse TypeOf ctl Is ComboBox Then
            Dim lstItems As IList = CObj(ctl).Items
            For i As Integer = 0 To lstItems.Count - 1
                If TypeOf lstItems(i) Is String Then lstItems(i) = ArabicOf(lstItems(i))
            Next
        End If
        For Each ctlChild As Control In ctl.Controls
            Translate(ctlChild)
        Next
    End Sub

    ''' <summary>The warning of a message key (GetKey), "###" a line break, as the Outlook windows show them.</summary>
    Public Sub ShowOutlookWarning(ByVal objKey As Object)
        MessageBox.Show(objGlobalKeys.GetKey(objKey).Replace("###", vbCr), "Microsoft Outlook 2013", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Public Function ContactFullName(ByVal rowContact As DataRow) As String
        Return String.Join(" ", {"" & rowContact("cnt_FirstName"), "" & rowContact("cnt_middleName"), "" & rowContact("cnt_LastName")}.Where(Function(s) s <> ""))
    End Function

    ''' <summary>The open Outlook windows, Arabic and English.</summary>
    Public Function OutlookWindows() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name.StartsWith("frmOutLookMainSimulator")).ToList
    End Function

    ''' <summary>Calls a public method of each open Outlook window, for example FillMessages to reload its list.</summary>
    Public Sub CallOutlookWindows(ByVal strMethod As String, ByVal ParamArray arrArguments() As Object)
        For Each frmOutlook As Form In OutlookWindows()
            CallByName(frmOutlook, strMethod, CallType.Method, arrArguments)
        Next
    End Sub

    ''' <summary>Shows the day in the calendar of each Outlook window that shows its calendar.</summary>
    Public Sub RedrawOutlookCalendars(ByVal dtDay As Date)
        dateAppointment = CStr(dtDay.Date)
        For Each frmOutlook As Form In OutlookWindows()
            If CObj(frmOutlook.Controls.Find("kryptonNavigatorMain", True)(0)).SelectedPage.Name = "kryptonPageCalendar" Then
                CallByName(frmOutlook, "DrawCalender", CallType.Method)
            End If
        Next
    End Sub

    ''' <summary>Reloads the task list (full or simple) that an Outlook window shows.</summary>
    Public Sub ReloadOutlookTaskLists()
        For Each frmOutlook As Form In OutlookWindows()
            For Each ctlList As Control In frmOutlook.Controls.Find("pnlListViewMessages", True)(0).Controls
                If ctlList.GetType.Name.StartsWith("UserControlHomeTasksListTasks") Then
                    CallByName(frmOutlook, If(ctlList.GetType.Name.Contains("Simple"), "LoadTasksListSimple", "LoadTasksList"), CallType.Method, False)
                    Exit For
                End If
            Next
        Next
    End Sub

End Module

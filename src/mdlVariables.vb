Module mdlVariables

    ' Outlook simulators: the open mail folder and message, the selected tree node, task, note,
    ' contact (negative: a group), its folder and group, and the follow-up flag being set.
    Public intMessageFolder, intMessageID, intMsgId, intNodeID, intTaskID, intNoteID As Integer
    Public intContactID, intFolderID, intGroupID, intNewToFolderID, intNewToGroupID, intDefaultEmailIndex, intFollowUp As Integer
    ' "New" or "Edit" for the form being opened; strEntryCase "NewContact" for a new contact.
    Public strEditCase, strEntryCase, strFolderName, strMessageTo As String
    ' The first Contacts visit lists every contact under the contacts search prompt.
    Public bolGetAllContact As Boolean = True, bolSetSearchContact As Boolean = True, bolIsHide As Boolean
    ' The calendar's shown day and the day a new appointment or meeting starts on.
    Public nextDate As Date, dateAppointment As String

    ' Typing exam: minutes of the Arabic and English parts, the counts of the English part and
    ' their ...Ar twins of the Arabic part, and the word lists compared.
    Public intArabicPartTime, intEnglishPartTime As Integer
    Public intCorrectWord, intWrongWord, intForgetWord, intSpeedOfTyping As Integer
    Public intCorrectWordAr, intWrongWordAr, intForgetWordAr, intSpeedOfTypingAr As Integer
    Public arrWrongWord, arrForgetWord, arrAllFileWords, arrFileWords, arrAllTypedFileWords, arrTypedFileWords As ArrayList

    ' Office parts: the hosts (late bound, see stubs/Office), the open document, the workbooks ("Tow": the
    ' second) and their sheets, the paragraphs and slides being graded, the graded file's path, and the exam
    ' folders (settings, "[Temp]" standing for the user's temp folder as in the exam files' paths) in lower
    ' case, as the parts compare them with FullName.ToLower.
    Public objWordApplication, objWordDocument, objExcelApplication, objPowerApplication, objPresentation, objAccessApplication As Object
    Public objWorkbookOne, objWorkbookTow, objWorkbookOneSheetOne, objWorkbookOneSheetTow, objWorkbookOneSheetThree As Object
    Public objWorkbookTowSheetOne, objWorkbookTowSheetTow, objMainRange, objSlide As Object
    Public arrParagraphs, arrSlide As ArrayList
    Public strDBPath As String
    Public strArabicFolderPath As String = My.Settings.ArabicFolderPath.Replace("[Temp]", IO.Path.GetTempPath).ToLower
    Public strEnglishFolderPath As String = My.Settings.EnglishFolderPath.Replace("[Temp]", IO.Path.GetTempPath).ToLower
    ' Internet and Outlook parts: their database file and the connection string's start.
    Public strInternetFilePath As String, strProvider As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source="
    ' Internet simulator: its options (InternetOptions row 1), and the favourite being added with its folder.
    Public objOptions As New clsInternetOptions
    Public strFavoriteName, strFavoriteURL As String, intParentFolder As Integer
End Module

' Represents one exam, loaded by ID. The two-argument constructor calls FillDataRow, which asks
' GetSDFData.GetEVVENIXExamByID for matching rows and copies the first into the fields through
' Populate, using the column names in Fields. UpdateExamStatus writes an encoded status and time
' into table4 of an Access database reached through the global center's IP, encoding with that
' center's key. The parameterless constructor loads nothing.
Imports System.Data.OleDb
Imports AlbeTia.TORVATEC.DataAccessLayer

''' <summary> 
''' Summary description for Exam
''' </summary>
Public Class Exam

#Region "Class Members"

  Private intExamID               As Integer
  Private strExamEnglishName      As String
  Private strExamArabicName       As String
  Private intExamPassMark         As Integer
  Private intExamTimeDuration     As Integer
  Private intExamPartsNo          As Integer
  Private intExamLvlID            As Integer
  ''' <summary>
  ''' Stored as Integer but exposed as Boolean by IS_TESTED_EXAM: setting True stores -1, False
  ''' stores 0, and any nonzero value reads back as True.
  ''' </summary>
  Private bolIsTestedExam         As Integer
#End Region

#Region "Class Construct"

  Private Sub InitialData()

  End Sub

  ' Default constructor
  Public Sub New()
    InitialData()

  End Sub

  ' Another construct
  Public Sub New(ByVal intExamID As Integer, ByVal strCctID As String)

    InitialData()

    ' Fill data values
    FillDataRow(intExamID, strCctID)

  End Sub

#End Region


#Region "Class Properties"

  Public Property EXAM_ID() As Integer
    Get
      Return intExamID
    End Get
    Set(ByVal value As Integer)
      intExamID = value
    End Set
  End Property

  Public Property EXAM_ENGLISH_NAME() As String
    Get
      Return strExamEnglishName
    End Get
    Set(ByVal value As String)
      strExamEnglishName = value
    End Set
  End Property

  Public Property EXAM_ARABIC_NAME() As String
    Get
      Return strExamArabicName
    End Get
    Set(ByVal value As String)
      strExamArabicName = value
    End Set
  End Property

  Public Property EXAM_PASS_MARK() As Integer
    Get
      Return intExamPassMark
    End Get
    Set(ByVal value As Integer)
      intExamPassMark = value
    End Set
  End Property

  Public Property EXAM_TIME_DURATION() As Integer
    Get
      Return intExamTimeDuration
    End Get
    Set(ByVal value As Integer)
      intExamTimeDuration = value
    End Set
  End Property

  Public Property EXAM_PARTS_NO() As Integer
    Get
      Return intExamPartsNo
    End Get
    Set(ByVal value As Integer)
      intExamPartsNo = value
    End Set
  End Property

  ''' <summary>
  ''' Returns the Integer level converted to text, so level 3 reads as "3"; only Populate sets it.
  ''' </summary>
  Public ReadOnly Property EXAM_LVL_ID() As String
    Get
      Return intExamLvlID
    End Get
  End Property

  Public Property IS_TESTED_EXAM() As Boolean
    Get
      Return bolIsTestedExam
    End Get
    Set(ByVal value As Boolean)
      bolIsTestedExam = value
    End Set
  End Property
#End Region

#Region "Feilding Data"

  'Filling Data
  Protected Function Populate(ByVal oDr As DataRow) As DataRow

    intExamID = oDr(Fields.EXAM_ID)
    ' Concatenating with an empty string turns a DBNull name into an empty string; the numeric
    ' columns below are converted directly, so a DBNull there throws InvalidCastException.
    strExamEnglishName = "" & oDr(Fields.EXAM_ENGLISH_NAME)
    strExamArabicName = "" & oDr(Fields.EXAM_ARABIC_NAME)
    intExamPassMark = oDr(Fields.EXAM_PASS_MARK)
    intExamTimeDuration = oDr(Fields.EXAM_TIME_DURATION)
    intExamPartsNo = oDr(Fields.EXAM_PARTS_NO)
    intExamLvlID = oDr(Fields.EXAM_LVL_ID)
    ' Every load resets the tested flag, so IS_TESTED_EXAM reads False after Populate.
    bolIsTestedExam = 0
    Return oDr

  End Function

  'Fill DataRow
  Private Sub FillDataRow(ByVal intTempExamID As Integer, ByVal strCctID As String)

    Dim objGetSDFData As New GetSDFData
    Dim dt As DataTable

    dt = objGetSDFData.GetEVVENIXExamByID(intTempExamID)

    ' With no match, the fields keep their defaults and objGlobalExam is set to Nothing instead of
    ' being filled.
    If dt.Rows.Count = 0 Then  'No Available Exams
      objGlobalExam = Nothing
      Exit Sub
    End If

    'Assigning Exam Object
    Populate(dt.Rows(0))

  End Sub

  'UpdateExamStatus
  Private Sub UpdateExamStatus(ByVal strCctID As String)
    ' If the database file on the center's share is not reachable, nothing is written and no error
    ' is raised.
    If My.Computer.FileSystem.FileExists("\\" + objGlobalCenter.Tcnt_IP + "\AGCAdata\torvatecDB.mdb") Then
      Dim strNewStatus As String = objGlobalTextCompr.Encode("2", objGlobalCenter.CEN_KEY)
      Dim strLogInDate As String = objGlobalTextCompr.Encode(Now.ToShortTimeString, objGlobalCenter.CEN_KEY)
      ' The @@@@ placeholder in the configured connection string is replaced with the center's IP.
      Dim strTorvatecDB_ServerCon As String = My.Settings.Torvatec_Server_con.Replace("@@@@", objGlobalCenter.Tcnt_IP)
      ' Single quotes are doubled to keep each value inside its SQL string literal, so ab'c
      ' becomes ab''c; the row updated is the one whose A194701 equals strCctID.
      Dim strUpdateStatusQuery As String = "UPDATE table4 SET A194705 ='" & Replace(strNewStatus, "'", "''") & "', A194707 ='" & Replace(strLogInDate, "'", "''") & "' WHERE A194701 = '" & Replace(strCctID, "'", "''") & "'"

      DBClass.ExecuteNoneQuery(strUpdateStatusQuery, strTorvatecDB_ServerCon)
    End If
  End Sub

  Public Class Fields
    Public Const EXAM_ID As String = "texi_id"
    Public Const EXAM_ENGLISH_NAME As String = "texi_nameEN"
    Public Const EXAM_ARABIC_NAME As String = "texi_nameAR"
    Public Const EXAM_PASS_MARK As String = "texi_passMark"
    Public Const EXAM_TIME_DURATION As String = "texi_DurationInMinutes"
    Public Const EXAM_PARTS_NO As String = "texi_numberOfParts"
    Public Const EXAM_LVL_ID As String = "texi_tcri_id_CertificatesInfo"
  End Class
#End Region

End Class

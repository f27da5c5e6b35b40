' Models an exam candidate built from a code, password, language and level. The four-argument
' constructor first fills the fields through Populate. GetCanExams then turns every exam row
' returned by GetSDFData.GetEVVENIXExams into a nine-column row and publishes the result through
' tblGlobalCanExams, replacing whatever that table held before. The parameterless constructor
' loads nothing and leaves every field at its type default. The properties read and write the
' fields with no checks.
Imports System.Data.OleDb
Imports AlbeTia.TORVATEC.DataAccessLayer

''' <summary>
''' Summary description for Candidate
''' </summary>
Public Class Candidate

#Region "Class Members"

  ''' <summary>
  ''' Populate sets this to -1; after the parameterless constructor it stays 0 until CAN_ID is set.
  ''' </summary>
  Private intCanID As Long
  Private strCanCode As String
  Private strCanName As String
  ''' <summary>
  ''' Populate copies the candidate code here too, so CAN_Name equals CAN_Code until the name is set
  ''' separately.
  ''' </summary>
  Private strCanPassword As String
  Private intCanLanguage As Language
  Private intCanLevel As Level
  Private strCanKey As String
  ''' <summary>
  ''' Populate resets the total mark but not this one, so it keeps 0.0 or whatever was last set
  ''' through Can_Part_Mark.
  ''' </summary>
  Private dblCanPartMark As Double
  Private dblCanMark As Double

#End Region

#Region "Class Construct"
  Private Sub InitialData()

  End Sub

  Public Sub New()

    InitialData()

  End Sub

  ''' <summary>
  ''' Fields are filled before the exam table is built. If the exam lookup throws, construction
  ''' fails and tblGlobalCanExams keeps its previous value, since it is assigned only at the end of
  ''' GetCanExams.
  ''' </summary>
  Public Sub New(ByVal strCanCode As String, ByVal strCanPassword As String, ByVal CanLang As Language, ByVal canLevel As Level)

    InitialData()

    'Filling data
    Populate(strCanCode, strCanPassword, CanLang, canLevel)

    'Filling Candidate Exams
    GetCanExams(canLevel)

  End Sub

#End Region

#Region "Methods"


#End Region

#Region "Class Properties"
  Public Property CAN_ID() As Long
    Get
      Return intCanID
    End Get
    Set(ByVal value As Long)
      intCanID = value
    End Set
  End Property

  Public Property CAN_Code() As String
    Get
      Return strCanCode
    End Get
    Set(ByVal value As String)
      strCanCode = value
    End Set
  End Property

  Public Property CAN_Name() As String
    Get
      Return strCanName
    End Get
    Set(ByVal value As String)
      strCanName = value
    End Set
  End Property

  Public Property CAN_Password() As String
    Get
      Return strCanPassword
    End Get
    Set(ByVal value As String)
      strCanPassword = value
    End Set
  End Property

  Public Property CAN_Language() As Language
    Get
      Return intCanLanguage
    End Get
    Set(ByVal value As Language)
      intCanLanguage = value
    End Set
  End Property

  Public Property CAN_Level() As Level
    Get
      Return intCanLevel
    End Get
    Set(ByVal value As Level)
      intCanLevel = value
    End Set
  End Property

  Public Property CAN_Key() As String
    Get
      Return strCanKey
    End Get
    Set(ByVal value As String)
      strCanKey = value
    End Set
  End Property

  Public Property Can_Part_Mark() As Double
    Get
      Return dblCanPartMark
    End Get
    Set(ByVal value As Double)
      dblCanPartMark = value
    End Set
  End Property

  Public Property Can_Mark() As Double
    Get
      Return dblCanMark
    End Get
    Set(ByVal value As Double)
      dblCanMark = value
    End Set
  End Property

#End Region

#Region "Feilding Data"

  'Filling Data
  Protected Sub Populate(ByVal strTempCanCode As String, ByVal strTempCanPassword As String, ByVal CanLang As Language, ByVal canLevel As Level)

    intCanID = -1
    strCanCode = strTempCanCode
    strCanName = strTempCanCode
    strCanPassword = strTempCanPassword
    intCanLanguage = CanLang
    intCanLevel = canLevel
    dblCanMark = 0

  End Sub


  'Filling Candidate Exams
  Private Sub GetCanExams(ByVal CanLevel As Level)

    Dim dtCanExams As New DataTable  'Creating New Data Table
    Dim dr As DataRow                'Creating New DataRow
    Dim oGetSDFData As New GetSDFData
    Dim dtExams As DataTable         'It will Contains All Available Exams Form DB

    'Adding Table Columns
    dtCanExams.Columns.Add("A194701", GetType(String))
    dtCanExams.Columns.Add("A194702", GetType(String))
    ' A194703 is the only Integer column and receives each exam's texi_id, while the other columns
    ' take strings.
    dtCanExams.Columns.Add("A194703", GetType(Integer))
    dtCanExams.Columns.Add("A194704", GetType(String))
    dtCanExams.Columns.Add("A194705", GetType(String))
    dtCanExams.Columns.Add("A194706", GetType(String))
    dtCanExams.Columns.Add("A194707", GetType(String))
    dtCanExams.Columns.Add("A194708", GetType(String))
    dtCanExams.Columns.Add("A194709", GetType(String))

    'Getting Data Table, With Available Exams From DB
    dtExams = oGetSDFData.GetEVVENIXExams()

    'adding the Exams into CanExams Table
    For Each drCan As DataRow In dtExams.Rows
      ' One row is added per source exam, so three exams give three rows; an empty source yields
      ' the nine columns with no rows.
      dr = dtCanExams.NewRow
      dr("A194701") = "194701"
      dr("A194702") = "100001"
      dr("A194703") = drCan("texi_id")
      dr("A194704") = "3"
      dr("A194705") = "1"
      dr("A194706") = "0"
      ' Now.ToString uses the current culture's format, and each row reads the clock on its own,
      ' so rows can carry different times.
      dr("A194707") = Now.ToString
      dr("A194708") = "0"
      dr("A194709") = "0"
      dtCanExams.Rows.Add(dr)
    Next

    'Assigning Couse Table to the public table (tblGlobalCanExams)
    tblGlobalCanExams = dtCanExams
  End Sub

#End Region

End Class

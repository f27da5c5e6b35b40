' Loads one test center's ID, names and IP as soon as the object is constructed. The constructor
' calls FillDataRow, which takes the first row of GetSDFData.GetCenterData and passes it with a
' key to Populate, which copies the columns into fields. The nested Fields class holds constant
' column names; Populate uses Fields.tcnt_IP and literal names for the rest.
Imports System.Data.OleDb
Imports AlbeTia.TORVATEC.DataAccessLayer

Public Class Center

#Region "Class Members"

  Private intTcnt_id As Integer
  Private strTcnt_name As String
  Private strTcnt_NameAr As String
  Private strTcnt_IP As String
  Private strCenKey As String
#End Region

  Sub New()
    ' An empty center table makes dt.Rows(0) throw, so construction fails.
    FillDataRow()
  End Sub


  'Creating properties names that will be used to refer to an this class
  Public Property Tcnt_id() As Integer
    Get
      Return intTcnt_id
    End Get
    Set(ByVal value As Integer)
      intTcnt_id = value
    End Set
  End Property

  Public Property Tcnt_name() As String
    Get
      Return strTcnt_name
    End Get
    Set(ByVal value As String)
      strTcnt_name = value
    End Set
  End Property

  Public Property Tcnt_NameAr() As String
    Get
      Return strTcnt_NameAr
    End Get
    Set(ByVal value As String)
      strTcnt_NameAr = value
    End Set
  End Property

  Public Property Tcnt_IP() As String
    Get
      Return strTcnt_IP
    End Get
    Set(ByVal value As String)
      strTcnt_IP = value
    End Set
  End Property

  Public Property CEN_KEY() As String
    Get
      Return strCenKey
    End Get
    Set(ByVal value As String)
      strCenKey = value
    End Set
  End Property


  'Filling Data
  Protected Function Populate(ByVal oDr As DataRow, ByVal strKey As String) As DataRow

    intTcnt_id = oDr("tcnt_id")
    strTcnt_name = oDr("tcnt_name")
    ' Only the IP column is checked for DBNull; a null IP is stored as an empty string.
    If IsDBNull(oDr("tcnt_IP")) Then
      strTcnt_IP = ""
    Else
      strTcnt_IP = oDr(Fields.tcnt_IP)
    End If
    strTcnt_NameAr = oDr("tcnt_nameAr")
    ' The key comes from the caller rather than from the row.
    strCenKey = strKey
    Return oDr
  End Function

  'Getting Key from DB
  Private Function GetCanKey(ByVal strConnection As String) As String

    Const qry As String = "SELECT A190302, A190301 FROM [Table]"
    Dim dt As DataTable
    dt = DBClass.ExecuteSelect(qry, strConnection)
    If Not dt Is Nothing Then
      ' Returns the first selected column of the row at index 1, so a result with fewer than two
      ' rows throws; Nothing is returned when ExecuteSelect itself fails.
      Return dt.Rows(1).Item(0)
    Else
      Return Nothing
    End If

  End Function

  'Getting DataRow for center info from Central Server
  Private Sub FillDataRow()

    Dim oGetSDFData As New GetSDFData
    Dim dt As DataTable
    dt = oGetSDFData.GetCenterData()

    Dim strKey As String
    strKey = ""
    'Calling the filling data methode
    Populate(dt.Rows(0), strKey)

  End Sub

  Public Class Fields
    Public Const tcnt_id As String = "A191401"
    Public Const tcnt_name As String = "A191403"
    Public Const tcnt_IP As String = "tcnt_IP"
    Public Const tcnt_NameAr As String = "A191404"
  End Class

End Class

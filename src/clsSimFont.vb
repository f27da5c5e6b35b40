' Holds the character and paragraph formatting state of a rich text editor, for Latin and
' complex-script text separately, together with text and RTF helpers. The constructor resets
' everything through DefualtValues, then copies size, name and styles from whichever optional
' fonts are given. The is-prefixed Boolean properties mark which of the complex font, color and
' indent settings apply, and FunctionVariablesDefaultValues clears them together with the case
' options. Helpers convert case, step the indent, count words, list installed fonts, build RTF
' table code and insert RTF into a RichTextBox at a position in its Rtf string.
Imports System.Text

Public Class clsSimFont
  Private intLatinFontSize As Integer
  Private strLatinFontName As String
  ''' <summary>
  ''' True only when bold, underline and italic are all False; the constructor derives it from the
  ''' given Latin font.
  ''' </summary>
  Private isLatinRegular As Boolean
  Private isLatinBold As Boolean
  Private isLatinUnderLine As Boolean
  Private isLatinItalic As Boolean
  Private isComplexRegular As Boolean
  Private isComplexUnderLine As Boolean
  Private isComplexBold As Boolean
  Private isComplexItalic As Boolean
  Private isStrikeThrough As Boolean
  Private isSubScript As Boolean
  Private isSupperScript As Boolean
  Private isLower As Boolean
  Private isUpper As Boolean
  Private isToogle As Boolean
  Private isCapitalizeEachWord As Boolean
  Private isCopyFormat As Boolean

  Private intComplexFontSize As Integer
  Private strComplexFontName As String
  Private colHighlightColor As Color
  Private colFontColor As Color

  Private intLeftIndent As Integer
  Private intRightIndent As Integer
  ''' <summary>
  ''' Changes in steps of 20, with a floor of 100 kept by DecreaseIndent; IncreaseIndent sets no
  ''' upper bound.
  ''' </summary>
  Private intIndent As Integer

  ''' <summary>
  ''' These flags only store and return values here; FunctionVariablesDefaultValues and
  ''' DefualtValues both clear them.
  ''' </summary>
  Private bolComplexFontSize As Boolean
  Private bolComplexFontName As Boolean
  Private bolHighlightColor As Boolean
  Private bolFontColor As Boolean

  Private bolLeftIndent As Boolean
  Private bolRightIndent As Boolean
  Private bolIndent As Boolean

#Region "Properties"

  Public Property LatinFontSize() As Integer
    Get
      Return intLatinFontSize
    End Get
    Set(value As Integer)
      intLatinFontSize = value
    End Set
  End Property

  Public Property LatinFontName() As String
    Get
      Return strLatinFontName
    End Get
    Set(value As String)
      strLatinFontName = value
    End Set
  End Property

  Public Property LatinRegular() As Boolean
    Get
      Return isLatinRegular
    End Get
    Set(ByVal value As Boolean)
      isLatinRegular = value
    End Set
  End Property

  Public Property LatinBold() As Boolean
    Get
      Return isLatinBold
    End Get
    Set(ByVal value As Boolean)
      isLatinBold = value
    End Set
  End Property

  Public Property LatinUnderLine() As Boolean
    Get
      Return isLatinUnderLine
    End Get
    Set(ByVal value As Boolean)
      isLatinUnderLine = value
    End Set
  End Property

  Public Property LatinItalic() As Boolean
    Get
      Return isLatinItalic
    End Get
    Set(ByVal value As Boolean)
      isLatinItalic = value
    End Set
  End Property


  Public Property ComplexRegular() As Boolean
    Get
      Return isComplexRegular
    End Get
    Set(ByVal value As Boolean)
      isComplexRegular = value
    End Set
  End Property

  Public Property ComplexFontSize() As Integer
    Get
      Return intComplexFontSize
    End Get
    Set(value As Integer)
      intComplexFontSize = value
    End Set
  End Property

  Public Property ComplexFontName() As String
    Get
      Return strComplexFontName
    End Get
    Set(value As String)
      strComplexFontName = value
    End Set
  End Property

  Public Property ComplexBold() As Boolean
    Get
      Return isComplexBold
    End Get
    Set(ByVal value As Boolean)
      isComplexBold = value
    End Set
  End Property

  Public Property ComplexUnderLine() As Boolean
    Get
      Return isComplexUnderLine
    End Get
    Set(ByVal value As Boolean)
      isComplexUnderLine = value
    End Set
  End Property

  Public Property ComplexItalic() As Boolean
    Get
      Return isComplexItalic
    End Get
    Set(ByVal value As Boolean)
      isComplexItalic = value
    End Set
  End Property

  Public Property StrikeThrough() As Boolean
    Get
      Return isStrikeThrough
    End Get
    Set(ByVal value As Boolean)
      isStrikeThrough = value
    End Set
  End Property

  Public Property SubScript() As Boolean
    Get
      Return isSubScript
    End Get
    Set(ByVal value As Boolean)
      isSubScript = value
    End Set
  End Property

  Public Property SupperScript() As Boolean
    Get
      Return isSupperScript
    End Get
    Set(ByVal value As Boolean)
      isSupperScript = value
    End Set
  End Property

  Public Property HighlightColor() As Color
    Get
      Return colHighlightColor
    End Get
    Set(ByVal value As Color)
      colHighlightColor = value
    End Set
  End Property

  Public Property FontColor() As Color
    Get
      Return colFontColor
    End Get
    Set(ByVal value As Color)
      colFontColor = value
    End Set
  End Property


  Public Property Lower() As Boolean
    Get
      Return isLower
    End Get
    Set(ByVal value As Boolean)
      isLower = value
    End Set
  End Property


  Public Property Upper() As Boolean
    Get
      Return isUpper
    End Get
    Set(ByVal value As Boolean)
      isUpper = value
    End Set
  End Property

  Public Property Toogle() As Boolean
    Get
      Return isToogle
    End Get
    Set(ByVal value As Boolean)
      isToogle = value
    End Set
  End Property


  Public Property CapitalizeEachWord() As Boolean
    Get
      Return isCapitalizeEachWord
    End Get
    Set(ByVal value As Boolean)
      isCapitalizeEachWord = value
    End Set
  End Property


  Public Property CopyFormat() As Boolean
    Get
      Return isCopyFormat
    End Get
    Set(ByVal value As Boolean)
      isCopyFormat = value
    End Set
  End Property


  Public Property Indent() As Integer
    Get
      Return intIndent
    End Get
    Set(value As Integer)
      intIndent = value
    End Set
  End Property

  Public Property LeftIndent() As Integer
    Get
      Return intLeftIndent
    End Get
    Set(value As Integer)
      intLeftIndent = value
    End Set
  End Property

  Public Property RightIndent() As Integer
    Get
      Return intRightIndent
    End Get
    Set(value As Integer)
      intRightIndent = value
    End Set
  End Property

  Public Property isComplexFontSize() As Boolean
    Get
      Return bolComplexFontSize
    End Get
    Set(value As Boolean)
      bolComplexFontSize = value
    End Set
  End Property


  Public Property isComplexFontName() As Boolean
    Get
      Return bolComplexFontName
    End Get
    Set(value As Boolean)
      bolComplexFontName = value
    End Set
  End Property

  Public Property isHighlightColor() As Boolean
    Get
      Return bolHighlightColor
    End Get
    Set(value As Boolean)
      bolHighlightColor = value
    End Set
  End Property

  Public Property isFontColor() As Boolean
    Get
      Return bolFontColor
    End Get
    Set(value As Boolean)
      bolFontColor = value
    End Set
  End Property

  Public Property isLeftIndent() As Boolean
    Get
      Return bolLeftIndent
    End Get
    Set(value As Boolean)
      bolLeftIndent = value
    End Set
  End Property


  Public Property isRightIndent() As Boolean
    Get
      Return bolRightIndent
    End Get
    Set(value As Boolean)
      bolRightIndent = value
    End Set
  End Property


  Public Property isIndent() As Boolean
    Get
      Return bolIndent
    End Get
    Set(value As Boolean)
      bolIndent = value
    End Set
  End Property

#End Region

#Region "Methods"
  ''' <summary>
  ''' The complex-script font is the first parameter and the Latin font the second. Font.Size is a
  ''' Single, so assigning it to the Integer size rounds to the nearest whole number with ties to
  ''' even: 10.5 gives 10 and 11.5 gives 12.
  ''' </summary>
  Public Sub New(Optional ByVal fntComplex As Font = Nothing, Optional ByVal fntLathin As Font = Nothing)
    DefualtValues()

    If Not fntLathin Is Nothing Then
      intLatinFontSize = fntLathin.Size
      strLatinFontName = fntLathin.Name
      isLatinBold = fntLathin.Bold
      isLatinUnderLine = fntLathin.Underline
      isLatinItalic = fntLathin.Italic
      ' A font that is only bold makes isLatinRegular False; a plain font makes it True.
      If isLatinBold = True Or isLatinUnderLine = True Or isLatinItalic = True Then
        isLatinRegular = False
      Else
        isLatinRegular = True
      End If
    End If

    If Not fntComplex Is Nothing Then
      intComplexFontSize = fntComplex.Size
      strComplexFontName = fntComplex.Name
      isComplexBold = fntComplex.Bold
      isComplexUnderLine = fntComplex.Underline
      isComplexItalic = fntComplex.Italic
      ' Same rule as for the Latin font, applied to the complex-script styles.
      If isComplexBold = True Or isComplexUnderLine = True Or isComplexItalic = True Then
        isComplexRegular = False
      Else
        isComplexRegular = True
      End If
    End If
  End Sub

  ''' <summary>
  ''' This function will set the default values
  ''' </summary>
  Sub DefualtValues()
    ' Both scripts default to 11-point Calibri with no styles.
    intLatinFontSize = 11
    strLatinFontName = "Calibri"
    isLatinRegular = True
    isLatinBold = False
    isLatinUnderLine = False
    isLatinItalic = False

    isComplexRegular = True
    intComplexFontSize = 11
    strComplexFontName = "Calibri"
    isComplexBold = False
    isComplexUnderLine = False
    isComplexItalic = False

    isStrikeThrough = False
    isSubScript = False
    isSupperScript = False
    ' Transparent highlight and black text are the starting colors; the matching flags stay False.
    colHighlightColor = Color.Transparent
    colFontColor = Color.Black

    isLower = False
    isUpper = False
    isCapitalizeEachWord = False
    isToogle = False
    isCopyFormat = False

    ' 100 is the same floor DecreaseIndent enforces, so the indent starts at its minimum.
    intLeftIndent = 100
    intRightIndent = 100
    intIndent = 100

    bolComplexFontSize = False
    bolComplexFontName = False

    bolHighlightColor = False
    bolFontColor = False

    bolLeftIndent = False
    bolRightIndent = False
    bolIndent = False

  End Sub

  ''' <summary>
  ''' Clears the four case options and the seven is-prefixed flags, leaving font values, colors,
  ''' indent values, effects and isCopyFormat as they are.
  ''' </summary>
  Sub FunctionVariablesDefaultValues()
    isLower = False
    isUpper = False
    isToogle = False
    isCapitalizeEachWord = False
    isComplexFontSize = False
    isComplexFontName = False
    isFontColor = False
    isHighlightColor = False
    isLeftIndent = False
    isRightIndent = False
    isIndent = False
  End Sub

  Public Function ToUpper(ByVal strText As String) As String
    Return strText.ToUpper()
  End Function

  Public Function ToLower(ByVal strText As String) As String
    Return strText.ToLower()
  End Function


  Public Function ToCapitalize(ByVal strText As String)
    ' ProperCase capitalizes the first letter of each word and lowers the rest, so "hello WORLD"
    ' becomes "Hello World".
    Return StrConv(strText, VbStrConv.ProperCase)
  End Function

  Public Function ToToogle(ByVal strText As String)
    Dim result As New StringBuilder
    ' Each character is flipped independently: "AbC1" becomes "aBc1", since ToUpper leaves
    ' non-letters unchanged.
    For Each c As Char In strText
      result.Append(If(Char.IsUpper(c), Char.ToLower(c), Char.ToUpper(c)))
    Next
    Return result.ToString
  End Function

  Public Sub IncreaseIndent()
    ' Steps of 20 with no upper limit: 100 becomes 120.
    intIndent = intIndent + 20

  End Sub

  Public Sub DecreaseIndent()
    ' Never goes below 100: 140 becomes 120, while 110 becomes 100 rather than 90.
    If intIndent - 20 >= 100 Then
      intIndent = intIndent - 20
    Else
      intIndent = 100
    End If
  End Sub

  ''' <summary>
  ''' This Methode will fill a Combobox With The Available Fonts Installed on The PC [ddlFont.Items.Add]
  ''' </summary>
  ''' <param name="ddlFont"></param>
  Public Sub setFontsMenu(ByRef ddlFont As ComboBox)
    ' Families lists the font families installed on the machine. Items are appended without
    ' clearing, so a second call adds every name again.
    Dim fFamilies As FontFamily() = FontFamily.Families
    For Each ff As FontFamily In fFamilies
      ddlFont.Items.Add(ff.Name)
    Next
  End Sub


  ''' <summary>
  ''' This Function will return The Number Of Words In value
  ''' </summary>
  ''' <param name="value"></param>
  ''' <returns></returns>
  Public Function WordsCount(ByVal value As String) As Integer
    ' Counts runs of non-whitespace, so "a  b,c" gives 2 words; a null string makes Regex.Matches
    ' throw.
    Dim n As Integer = System.Text.RegularExpressions.Regex.Matches(value, "\S+").Count
    Return n
  End Function

  ''' <summary>
  ''' Building Table
  ''' </summary>
  ''' <param name="Rows"></param>
  ''' <param name="Columns"></param>
  ''' <param name="TotalWidth"></param>
  ''' <returns>
  ''' This Function Will Return The Rtf code For Building Table In a given Size And Given Numbers Of Rows And Columns 
  ''' </returns>
  Public Function BuildTableAtEnd(ByVal Rows As Integer, ByVal Columns As Integer, Optional ByVal TotalWidth As Integer = 9000) As String

    ' The leading \par puts the table on a new paragraph.
    Dim rtfString As String = "\par "
    Dim Width As Integer
    Dim col As Integer = Columns
    Dim row As Integer = Rows

    ' The / operator divides as Double and the result rounds into Integer: 9000 over 4 gives 2250
    ' and over 7 gives 1286. Zero columns yields Infinity, whose conversion to Integer throws.
    Width = TotalWidth / Columns
    For cnti As Integer = 1 To row

      ' \trowd starts a new row definition and \trqc centers the row. \trgaph108 and \trleft36 set
      ' the cell gap and left edge in twips, and \trrh280 sets the row height.
      rtfString += "\trowd \trqc\trgaph108\trrh280\trleft36"

      For cntj As Integer = 1 To col

        ' \cellx takes each cell's right edge measured from the row start, so the values
        ' accumulate: three columns of 3000 give 3000, 6000 and 9000. The border words draw the
        ' cells' top and right borders.
        rtfString += "\clbrdrt\brdrdb\brdrsh\brdrs\clbrdrr\brdrdb\cellx" + (Width * cntj).ToString()
      Next cntj

      rtfString += "\pard"
      ' StringBuilder.Insert repeats "\cell " once per column, giving one empty cell for each
      ' boundary defined above, and \row closes the row.
      rtfString += "\intbl " + New StringBuilder().Insert(0, "\cell ", col).ToString() + "\row "
    Next cnti

    ' After the last row, paragraph formatting is reset with left-to-right direction and a
    ' 1500-twip left indent.
    rtfString += "\pard\ltrpar\li1500"

    Return rtfString

  End Function

  ''' <summary>
  ''' Insert Code at givenPosition
  ''' </summary>
  ''' <param name="position"> </param>
  Public Sub insertCodeAt(ByRef Rtb1 As RichTextBox, ByVal position As Integer, ByVal code As String)
    ' The position indexes the Rtf markup, not the visible text. A value outside 0 to the Rtf
    ' length throws, and assigning Rtf reparses the whole document.
    Dim rtfCode As String = Rtb1.Rtf
    Rtb1.Rtf = rtfCode.Insert(position, code)
  End Sub

  Public Function getCurrentPosition(ByRef Rtb1 As RichTextBox) As Integer
    Dim rtfCode As String = Rtb1.Rtf
    ' Finds the last "\par" that is followed by the second-to-last character of the Rtf string and
    ' returns its index in the markup, for use with insertCodeAt. It returns -1 when no such match
    ' exists.
    Dim lastIndexText As Integer = rtfCode.LastIndexOf("\par" + (rtfCode(rtfCode.Length() - 2)))
    Return lastIndexText
  End Function

#End Region
End Class

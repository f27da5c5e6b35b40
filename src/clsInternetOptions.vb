''' <summary>
''' The browser settings of InternetOptions row 1, as InternetDB.GetOptions reads them and
''' SetInternetOptions writes them back.
''' </summary>
Public Class clsInternetOptions
    Public Property HomePage As String
    Public Property ShowImages As Boolean
    Public Property ShowStatusBar As Boolean
    Public Property ShowPopUpBlocker As Boolean
    Public Property ShowDefaultBrowser As Boolean
    Public Property ShowHistPagDays As Integer
    Public Property ShowHistDiskSpace As Integer
    Public Property ShowHistTemporaryInternetFiles As Integer
    Public Property ShowTrackBarInternetSecurity As Integer
    Public Property ShowTrackBarIntraInternetSecurity As Integer
    Public Property ShowTrackBarTrustedSitesSecurity As Integer
    Public Property ShowTrackBarRestrictedSitesSecurity As Integer
    Public Property ShowSecurityLevelEnableProtectedMode As Boolean
    Public Property ShowIntraNetSecurityEnableProtectedMode As Boolean
    Public Property ShowTrustedSecurityEnableProtectedMode As Boolean
    Public Property ShowRestrictedSecurityEnableProtectedMode As Boolean
    Public Property ShowFavorites As Boolean
End Class

''' <summary>
''' How the browser reached a page, stored as its number in URLAction.pac_action.
''' </summary>
Public Enum eURLAction
    NoAction = 0
    Back = 1
    Forward = 2
    Refresh = 3
End Enum

Imports System
Imports System.Drawing
Imports System.Runtime.InteropServices
''' <summary>
''' Looks up the small shell icon for a file type.
''' </summary>
Public Class Shell32
    ''' <summary>
    ''' Must match the native SHFILEINFO layout. The 260 and 80 character sizes are MAX_PATH and the
    ''' type-name length.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As Integer
        Public dwAttributes As UInteger
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public szTypeName As String
    End Structure
    ' Dll declaration provides functionality for getting icon of a file
    <DllImport("Shell32.dll")>
    Private Shared Function SHGetFileInfo(
                                          ByVal pszPath As String,
                                          ByVal dwFileAttributes As UInteger,
                                          ByRef psfi As SHFILEINFO,
                                          ByVal cbFileInfo As UInteger,
                                          ByVal uFlags As UInteger) _
                                      As IntPtr
    End Function
    ' Releases a native icon handle returned by the shell
    <DllImport("User32.dll")>
    Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
    End Function
    ' This function provides access to the icon file with specific extension
    ' In order to access the icon of specific file, specify a file path that already exists
    ' For example, "C:\TextFile.txt"
    Public Shared Function GetIcon(ByVal filePath As String) _
     As System.Drawing.Icon
        ' Only the extension is passed. SHGFI_USEFILEATTRIBUTES (&H10) with FILE_ATTRIBUTE_NORMAL
        ' (&H80) makes the shell resolve the type without reading a file. &H100 asks for the icon
        ' and &H1 asks for the small size.
        Dim info As New SHFILEINFO
        Dim extension As String
        extension = System.IO.Path.GetExtension(filePath)
        SHGetFileInfo(extension,
                      &H80,
                      info,
                      System.Convert.ToUInt32(System.Runtime.InteropServices.Marshal.SizeOf(info)),
                      System.Convert.ToUInt32(&H100 Or &H10 Or &H1))
        ' If the lookup fails, hIcon stays IntPtr.Zero.
        If info.hIcon = IntPtr.Zero Then
            Return Nothing
        End If
        Dim result As System.Drawing.Icon = CType(System.Drawing.Icon.FromHandle(info.hIcon).Clone(), System.Drawing.Icon)
        DestroyIcon(info.hIcon)
        Return result
    End Function
End Class

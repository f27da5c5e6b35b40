' Stand-in for ComponentFactory.Krypton.Ribbon (Krypton WinForms suite): only KryptonGallery and KryptonGalleryRange.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Ribbon
    Public Class KryptonGalleryRange
        Inherits Component
    End Class
    Public Class KryptonGalleryRangeCollection
        Inherits System.Collections.ObjectModel.Collection(Of KryptonGalleryRange)
        Public Sub AddRange(a As KryptonGalleryRange())
            For Each r In a : Add(r) : Next
        End Sub
    End Class
    Public Class KryptonGallery
        Inherits Control
        Public ReadOnly Property DropButtonRanges As New KryptonGalleryRangeCollection
        Public Property ImageList As ImageList
    End Class
End Namespace

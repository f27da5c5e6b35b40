''' <summary>
''' The English window's chooser of a new item: the contact form closes it after a save when it was opened through it
''' (strEntryCase "NewContact"). Nothing in the program opens it yet, so it holds nothing.
''' </summary>
Public Class frmNewEntry
    Inherits System.Windows.Forms.Form
End Class

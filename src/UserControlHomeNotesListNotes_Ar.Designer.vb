<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlHomeNotesListNotes_Ar
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlHomeNotesListNotes_Ar))
		Me.lstvNotes = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.Note_Text = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.Note_StrDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.Note_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.imgNote = New System.Windows.Forms.ImageList(Me.components)
		Me.SuspendLayout()
		'
		'lstvNotes
		'
		Me.lstvNotes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.Note_Text, Me.Note_StrDate, Me.ColumnHeader4, Me.Note_ID})
		resources.ApplyResources(Me.lstvNotes, "lstvNotes")
		Me.lstvNotes.FullRowSelect = True
		Me.lstvNotes.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstvNotes.HideSelection = False
		Me.lstvNotes.LargeImageList = Me.imgNote
		Me.lstvNotes.MultiSelect = False
		Me.lstvNotes.Name = "lstvNotes"
		Me.lstvNotes.SmallImageList = Me.imgNote
		Me.lstvNotes.UseCompatibleStateImageBehavior = False
		Me.lstvNotes.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
		'
		'Note_Text
		'
		Me.Note_Text.Tag = "Note_Text"
		resources.ApplyResources(Me.Note_Text, "Note_Text")
		'
		'Note_StrDate
		'
		Me.Note_StrDate.Tag = "Note_StrDate"
		resources.ApplyResources(Me.Note_StrDate, "Note_StrDate")
		'
		'ColumnHeader4
		'
		resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
		'
		'Note_ID
		'
		Me.Note_ID.Tag = "Note_ID"
		resources.ApplyResources(Me.Note_ID, "Note_ID")
		'
		'imgNote
		'
		Me.imgNote.ImageStream = CType(resources.GetObject("imgNote.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imgNote.TransparentColor = System.Drawing.Color.Transparent
		Me.imgNote.Images.SetKeyName(0, "Home_Note_NewNote.png")
		'
		'UserControlHomeNotesListNotes_Ar
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.lstvNotes)
		Me.Name = "UserControlHomeNotesListNotes_Ar"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents lstvNotes As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents Note_Text As System.Windows.Forms.ColumnHeader
	Friend WithEvents Note_StrDate As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents imgNote As System.Windows.Forms.ImageList
	Friend WithEvents Note_ID As System.Windows.Forms.ColumnHeader
End Class

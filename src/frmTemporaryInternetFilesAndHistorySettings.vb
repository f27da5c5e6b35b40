''' <summary>
''' Edits the temporary-internet-files and history settings held in the shared objOptions object. On
''' load the form shows the system internet cache folder and creates it when one exists. It then
''' applies built-in defaults and overlays the stored options. OK copies the controls back into
''' objOptions before calling InternetDB.SetInternetOptions and closing. Cancel closes without
''' writing anything.
''' </summary>
Public Class frmTemporaryInternetFilesAndHistorySettings

    ''' <summary>
    ''' Closes without calling GetFields, so objOptions keeps its earlier values.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    
    Private Sub nudHistPagDays_ValueChanged(sender As Object, e As EventArgs) Handles nudHistPagDays.ValueChanged
        Try
            If nudHistPagDays.Value > nudHistPagDays.Maximum Then
                nudHistPagDays.Value = nudHistPagDays.Maximum
            End If
            If nudHistPagDays.Value < nudHistPagDays.Minimum Then
                MsgBox("Does not accept letters")
                nudHistPagDays.Value = nudHistPagDays.Minimum
            End If
        Catch ex As Exception
        End Try
    End Sub
    
    Private Sub nudDiskSpace_ValueChanged(sender As Object, e As EventArgs) Handles nudDiskSpace.ValueChanged
        Try
            If nudDiskSpace.Value > nudDiskSpace.Maximum Then
                nudDiskSpace.Value = nudDiskSpace.Maximum
            End If
            If nudDiskSpace.Value < nudDiskSpace.Minimum Then
                MsgBox("Does not accept letters")
                nudDiskSpace.Value = nudDiskSpace.Minimum
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmTemporaryInternetFilesAndHistorySettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblInfo6.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache)
            ' Mono has no such folder (""): the label stays empty and nothing is made.
            If lblInfo6.Text <> "" Then IO.Directory.CreateDirectory(lblInfo6.Text)
            ' Defaults go in first so that a stored ShowHistTemporaryInternetFiles outside 0–3
            ' leaves the third radio button checked. An exception from SetFields is swallowed by
            ' the Catch, and any fields not yet set keep their defaults. A stored number outside a
            ' spinner's range is one such case.
            RestorDefult()
            SetFields(objOptions)
        Catch ex As Exception
        End Try

    End Sub
    Private Sub RestorDefult()
        rdTemporaryInternetFiles1.Checked = False
        rdTemporaryInternetFiles2.Checked = False
        rdTemporaryInternetFiles3.Checked = True
        rdTemporaryInternetFiles4.Checked = False
        nudDiskSpace.Value = 50
        nudHistPagDays.Value = 0
    End Sub

    Private Sub SetFields(ByVal objInternetOptions As clsInternetOptions)
        With objInternetOptions
            nudHistPagDays.Value = .ShowHistPagDays
            nudDiskSpace.Value = .ShowHistDiskSpace
            ' The setting is an index 0–3 into the four radio buttons, and GetFields uses the same
            ' mapping. For example, 2 checks rdTemporaryInternetFiles3. Any other value checks
            ' nothing here.
            If .ShowHistTemporaryInternetFiles = 0 Then
                rdTemporaryInternetFiles1.Checked = True
            ElseIf .ShowHistTemporaryInternetFiles = 1 Then
                rdTemporaryInternetFiles2.Checked = True
            ElseIf .ShowHistTemporaryInternetFiles = 2 Then
                rdTemporaryInternetFiles3.Checked = True
            ElseIf .ShowHistTemporaryInternetFiles = 3 Then
                rdTemporaryInternetFiles4.Checked = True
            End If
        End With
    End Sub

    Private Sub GetFields()
        objOptions.ShowHistPagDays = nudHistPagDays.Value
        objOptions.ShowHistDiskSpace = nudDiskSpace.Value

        ' If no button is checked, ShowHistTemporaryInternetFiles keeps its previous value.
        If rdTemporaryInternetFiles1.Checked = True Then
            objOptions.ShowHistTemporaryInternetFiles = 0
        ElseIf rdTemporaryInternetFiles2.Checked = True Then
            objOptions.ShowHistTemporaryInternetFiles = 1
        ElseIf rdTemporaryInternetFiles3.Checked = True Then
            objOptions.ShowHistTemporaryInternetFiles = 2
        ElseIf rdTemporaryInternetFiles4.Checked = True Then
            objOptions.ShowHistTemporaryInternetFiles = 3
        End If
        

    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' GetFields must run before SetInternetOptions so that the call sees the edited values in
        ' objOptions.
        GetFields()
        Call InternetDB.SetInternetOptions()
        Me.Close()
    End Sub
End Class

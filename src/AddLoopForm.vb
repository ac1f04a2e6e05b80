''' <summary>
''' Dialog that collects one loop (a folder picked from the last path segment of each entry in
''' Wizard.lstFolders, plus a count and a pause) and hands it back in loopItem once OK succeeds.
''' </summary>
Public Class AddLoopForm
    Public loopItem As LoopItem
    'propMode 1: the dialog edits an existing loop.
    Public propMode As Integer = 0

    Private Sub AddLoopForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If propMode = 1 Then
            Me.Text = "Edit loop"
        End If
        For Each dir As String In Wizard.lstFolders
            cboFolder.Items.Add(New System.IO.DirectoryInfo(dir).Name)
        Next
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' With no folder picked, it returns before DialogResult is set, so the dialog stays open.
        If cboFolder.SelectedIndex = -1 Then
            MessageBox.Show("Please choose a folder for the loop.", "Boot Animation Creator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A new LoopItem is built on each OK. folderName is the bare name that the combo holds,
        ' not a path.
        loopItem = New LoopItem
        loopItem.folderName = cboFolder.SelectedItem.ToString
        loopItem.loopNumber = CInt(nudCount.Value)
        loopItem.loopDelay = CInt(nudPause.Value)
        Me.DialogResult = DialogResult.OK
    End Sub
End Class

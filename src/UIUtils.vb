Imports System.IO

''' <summary>
''' Small windows of the program: the settings dialog and a plain file viewer.
''' </summary>
Public Module UIUtils
    ''' <summary>
    ''' Edits the loaded settings in a PropertyGrid; OK saves them to path ("" = beside the
    ''' program). The caller reloads them afterwards, which also drops what Cancel left.
    ''' </summary>
    Public Sub Settings(ByVal path As String)
        Using dialog As New Form, grid As New PropertyGrid, okButton As New Button, cancelButton As New Button
            dialog.Text = "Beállítás"
            dialog.Size = New Size(520, 600)
            grid.Dock = DockStyle.Fill
            grid.SelectedObject = My.Settings.OnlineSzamlaSettings
            okButton.Text = "OK"
            okButton.DialogResult = DialogResult.OK
            okButton.Dock = DockStyle.Bottom
            cancelButton.Text = "Mégse"
            cancelButton.DialogResult = DialogResult.Cancel
            cancelButton.Dock = DockStyle.Bottom
            dialog.Controls.AddRange(New Control() {grid, okButton, cancelButton})
            dialog.AcceptButton = okButton
            dialog.CancelButton = cancelButton
            If dialog.ShowDialog() = DialogResult.OK Then Utils.SaveParams(path)
        End Using
    End Sub

    ''' <summary>Shows the text of a file in a plain window.</summary>
    Public Sub ShowViewer(ByVal filename As String)
        Using viewer As New Form, text As New RichTextBox
            viewer.Text = filename
            viewer.Size = New Size(800, 600)
            text.Dock = DockStyle.Fill
            text.ReadOnly = True
            If File.Exists(filename) Then text.Text = File.ReadAllText(filename)
            viewer.Controls.Add(text)
            viewer.ShowDialog()
        End Using
    End Sub
End Module

''' <summary>
''' A script editor form that edits text in RichTextBox1, loads and saves it through the open and
''' save dialogs, and runs it by saving it to a chosen file and launching the executable whose path
''' is in cowscriptwPath. The browse dialog fills that path, and only the run handler reads it. Each
''' new-document click opens a further, independent instance of this form.
''' </summary>
Public Class Form1

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        If (searchForCowscriptw.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            cowscriptwPath.Text = searchForCowscriptw.FileName
        End If
    End Sub


    Private Sub NeuToolStripButton_Click(sender As Object, e As EventArgs) Handles NeuToolStripButton.Click
        Dim myForm1 As New Form1
        myForm1.Show()
    End Sub

    Private Sub ÖffnenToolStripButton_Click(sender As Object, e As EventArgs) Handles ÖffnenToolStripButton.Click
        If (openFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            RichTextBox1.Text = IO.File.ReadAllText(openFile.FileName)
        End If
    End Sub

    Private Sub SpeichernToolStripButton_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripButton.Click
        If (saveFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            IO.File.WriteAllText(saveFile.FileName, RichTextBox1.Text)
        End If
    End Sub

    Private Sub HilfeToolStripButton_Click(sender As Object, e As EventArgs) Handles HilfeToolStripButton.Click
        MsgBox("No Help Avaible")
    End Sub

    Private Sub RunToolStripButton_Click(sender As Object, e As EventArgs) Handles RunToolStripButton.Click
        ' The executable receives a file path rather than the text, so cancelling this dialog
        ' skips the run entirely.
        If (saveFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            IO.File.WriteAllText(saveFile.FileName, RichTextBox1.Text)
            Try
                ' Both paths are quoted so that spaces survive, e.g. "C:\My Tools\cowscriptw.exe"
                ' "C:\a b.txt"; Shell returns without waiting for the script.
                Shell("""" + cowscriptwPath.Text + """ """ + saveFile.FileName + """")
            Catch ex As IO.FileNotFoundException
                MsgBox("cowscriptw.exe not found: " + cowscriptwPath.Text)
            End Try
        End If
    End Sub

    Private Sub FontToolStripButton_Click(sender As Object, e As EventArgs) Handles FontToolStripButton.Click
        If (fontDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            RichTextBox1.Font = fontDialog.Font
        End If
    End Sub
End Class

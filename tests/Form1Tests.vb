' The jobs of Form1, run under Mono and Xvfb: its real buttons are clicked, and a timer answers
' the modal dialog that each opens, as a user would.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own shown Form1 and its
    ''' own directory, and Dispose closes that form again.
    ''' </summary>
    Private ReadOnly form As New Form1
    ''' <summary>
    ''' The directory name contains spaces, so every script path handed to the interpreter contains
    ''' them as well.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "cow ide " + Guid.NewGuid().ToString())).FullName
    ''' <summary>
    ''' The interpreter is expected to sit next to the test assembly.
    ''' </summary>
    Private ReadOnly interpreter As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cowscriptw.exe")

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Clicks the button and answers each dialog it opens with OK (its AcceptButton) or Cancel; returns the last.
    Private Function ClickAndAnswer(button As Object, accept As Boolean) As Form
        ' This holds the dialog answered last. The tick handler skips it because an answered form
        ' can stay in OpenForms for a moment after its button is clicked.
        Dim dialog As Form = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' The Tick handler keeps firing while the modal dialog's own
                                   ' message loop runs, and the timer runs until PerformClick
                                   ' returns. So a chain of dialogs (for Run, the save dialog and
                                   ' then the message box) is answered one after another. If no
                                   ' modal form ever appears, the function returns Nothing.
                                   Dim found As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f IsNot dialog)
                                   If found Is Nothing Then Return
                                   dialog = found
                                   Dim answer As IButtonControl = If(accept, dialog.AcceptButton, dialog.CancelButton)
                                   answer.PerformClick()
                               End Sub
            t.Start()
            button.PerformClick()
        End Using
        Return dialog
    End Function

    ' Mono's message box keeps its text in a private field.
    Private Function MessageText(box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    <Fact>
    Sub StartOpensForm1WithToolbarPathFieldAndEditor()
        Dim main As Form1 = Nothing
        Dim shown As Boolean
        Dim items As Integer
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Invoking the entry point runs the application's startup,
                                   ' which blocks until its new Form1 closes. The timer finds that
                                   ' window (not the test's own form), records it and closes it,
                                   ' so Invoke returns.
                                   main = Application.OpenForms.OfType(Of Form1).FirstOrDefault(Function(f) f IsNot form)
                                   If main Is Nothing Then Return
                                   t.Stop()
                                   ' Visibility is read before Close, because a closed form no
                                   ' longer reports its controls as visible.
                                   shown = main.Visible AndAlso main.ToolStrip1.Visible AndAlso main.cowscriptwPath.Visible AndAlso main.BrowseButton.Visible AndAlso main.RichTextBox1.Visible
                                   items = main.ToolStrip1.Items.Count
                                   main.Close()
                               End Sub
            t.Start()
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        End Using
        Assert.True(shown)
        Assert.Equal("Cowscript IDE v1.2.0", main.Text)
        Assert.Equal(8, items)
    End Sub

    <Fact>
    Sub BrowsePutsTheChosenInterpreterIntoThePathField()
        form.searchForCowscriptw.FileName = interpreter
        ClickAndAnswer(form.BrowseButton, True)
        Assert.Equal(interpreter, form.cowscriptwPath.Text)
    End Sub

    <Fact>
    Sub NewOpensAnIndependentWindowWithAnEmptyPathField()
        ' A non-empty value here shows that the new window does not inherit the field.
        form.cowscriptwPath.Text = "cowscriptw.exe"
        form.NeuToolStripButton.PerformClick()
        ' Single fails if New opened no window or more than one. Using disposes the extra window.
        Using other As Form1 = Application.OpenForms.OfType(Of Form1).Single(Function(f) f IsNot form)
            Assert.True(other.Visible)
            Assert.Equal("", other.cowscriptwPath.Text)
        End Using
    End Sub

    <Fact>
    Sub OpenShowsTheFileInTheEditor()
        Dim script As String = Path.Combine(dir, "open.cow")
        File.WriteAllText(script, "moo" + vbLf + "MOO")
        form.openFile.FileName = script
        ' The preset FileName is what the accepted open dialog hands back.
        ClickAndAnswer(form.ÖffnenToolStripButton, True)
        Assert.Equal("moo" + vbLf + "MOO", form.RichTextBox1.Text)
    End Sub

    <Fact>
    Sub SaveWritesTheEditorText()
        Dim script As String = Path.Combine(dir, "save.cow")
        form.RichTextBox1.Text = "moo" + vbLf + "MOO"
        form.saveFile.FileName = script
        ClickAndAnswer(form.SpeichernToolStripButton, True)
        Assert.Equal("moo" + vbLf + "MOO", File.ReadAllText(script))
    End Sub

    <Fact>
    Sub HelpShowsItsMessage()
        Dim box As Form = ClickAndAnswer(form.HilfeToolStripButton, True)
        Assert.Equal("No Help Avaible", MessageText(box))
    End Sub

    <Fact>
    Sub FontBecomesTheEditorFont()
        form.fontDialog.Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 14)
        ClickAndAnswer(form.FontToolStripButton, True)
        Assert.Equal(14, form.RichTextBox1.Font.Size)
        Assert.Equal(Drawing.FontFamily.GenericMonospace.Name, form.RichTextBox1.Font.FontFamily.Name)
    End Sub

    <Fact>
    Sub RunSavesTheScriptAndStartsTheInterpreterOnIt()
        Dim script As String = Path.Combine(dir, "run me.cow")
        form.RichTextBox1.Text = "moo" + vbLf + "moo moo" + vbLf + "MOO"
        form.saveFile.FileName = script
        ' Before an interpreter is chosen, Run saves the script and says that none was found.
        Dim box As Form = ClickAndAnswer(form.RunToolStripButton, True)
        Assert.Equal("cowscriptw.exe not found: ", MessageText(box))
        Assert.Equal(form.RichTextBox1.Text, File.ReadAllText(script))
        ' With the file deleted, the interpreter can only read it if the second Run saves the
        ' script again.
        File.Delete(script)
        form.cowscriptwPath.Text = interpreter
        ClickAndAnswer(form.RunToolStripButton, True)
        Dim waited As Integer = 0
        ' The interpreter runs as a separate process, so this polls every 200 ms for up to 30
        ' seconds. The extra 500 ms then gives the output file time to be completely written after
        ' it first appears.
        Do Until File.Exists(script + ".out") OrElse waited > 30000
            Threading.Thread.Sleep(200)
            waited += 200
        Loop
        Threading.Thread.Sleep(500)
        ' The expected text matches what cowscriptw.exe writes: the path it received, a line feed,
        ' and then the saved script.
        Assert.Equal(script + vbLf + "moo" + vbLf + "moo moo" + vbLf + "MOO", File.ReadAllText(script + ".out"))
    End Sub

    <Fact>
    Sub CancelledDialogsChangeNothing()
        Dim script As String = Path.Combine(dir, "cancelled.cow")
        form.cowscriptwPath.Text = interpreter
        form.RichTextBox1.Text = "moo"
        ' These presets are what each dialog would return if it were accepted, so any change would
        ' be visible.
        form.searchForCowscriptw.FileName = Path.Combine(dir, "cowscriptw.exe")
        form.openFile.FileName = Path.Combine(dir, "other.cow")
        File.WriteAllText(form.openFile.FileName, "other")
        form.saveFile.FileName = script
        Dim before As Drawing.Font = form.RichTextBox1.Font
        ' The dialog's font is 5 points larger, so an accepted font dialog would change the size.
        form.fontDialog.Font = New Drawing.Font(before.FontFamily, before.Size + 5)
        For Each button As Object In {form.BrowseButton, form.ÖffnenToolStripButton, form.SpeichernToolStripButton, form.RunToolStripButton, form.FontToolStripButton}
            ' Each button must open at least one modal dialog. Otherwise ClickAndAnswer returns
            ' Nothing.
            Assert.NotNull(ClickAndAnswer(button, False))
        Next
        ' The wait gives any interpreter that was started time to write its output file before the
        ' directory is listed.
        Threading.Thread.Sleep(2000)
        Assert.Equal(interpreter, form.cowscriptwPath.Text)
        Assert.Equal("moo", form.RichTextBox1.Text)
        Assert.Equal(before.Size, form.RichTextBox1.Font.Size)
        ' Only the prepared file may exist: no saved script, no output file and no interpreter
        ' copy.
        Assert.Equal({"other.cow"}, Directory.GetFiles(dir).Select(Function(f) Path.GetFileName(f)))
    End Sub
End Class

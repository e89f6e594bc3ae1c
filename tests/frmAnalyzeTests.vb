Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Drives frmAnalyze as the program shows it, under Xvfb. Each box or file dialog that a click opens
''' is answered by a Forms timer, so no run waits on one.
''' </summary>
Public Class frmAnalyzeTests
    Implements IDisposable

    ''' <summary>
    ''' One form per test; xUnit builds a new instance of this class for each fact, so every test
    ''' starts on a fresh, shown window.
    ''' </summary>
    Private ReadOnly Form As New frmAnalyze
    Private ReadOnly Sample As String = Path.Combine(Path.GetTempPath(), "FileAnalyzrSample.txt")
    ''' <summary>
    ''' The tests read, check for and delete this file as the form's log, so it must match where the
    ''' form saves and deletes it.
    ''' </summary>
    Private ReadOnly Log As String = Path.Combine(Path.GetTempPath(), "AnalyzrLog.txt")

    Public Sub New()
        File.WriteAllText(Sample, "hello world" & vbLf)
        ' The log is removed up front so a leftover from another run cannot satisfy a save check
        ' or the delete-old-logs test.
        File.Delete(Log)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        File.Delete(Sample)
        File.Delete(Log)
    End Sub

    ' Runs the click; returns the text of each message box it shows, and types file into a file dialog.
    Private Function Answer(ByVal click As Action, Optional ByVal file As String = Nothing) As List(Of String)
        Dim said As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, and the modal loop of an open box keeps
        ' pumping messages, so ticks still fire while click() is blocked.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' Only one box is handled per tick; a click that opens a second box is answered on
                ' a later tick.
                For Each box As Form In Application.OpenForms
                    If box Is Form Then Continue For
                    ' Message boxes are recognized by their private field msgbox_text; any other
                    ' extra form is taken to be a file dialog.
                    Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        said.Add(text.GetValue(box))
                        box.Close()
                    Else
                        ' The first combo box with DropDown style is the editable file-name box,
                        ' so typing the path there and pressing Open chooses the file.
                        box.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        box.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                    End If
                    Exit For
                Next
            End Sub
        timer.Start()
        Try
            click()
        Finally
            ' Disposing the timer ends the answering, so boxes from later calls are not closed by
            ' a stale handler.
            timer.Dispose()
        End Try
        Return said
    End Function

    Private Sub Browse(ByVal file As String)
        ' Browsing must open only the file dialog; any message box would mean the file could not
        ' be read.
        Assert.Empty(Answer(Sub() Form.Button1.PerformClick(), file))
    End Sub

    ' The Notepad stand-in (stubs/, first on PATH in the test command) prints the log on its own; it is
    ' given the time to do so before Dispose deletes the log.
    Private Sub Save()
        Assert.Empty(Answer(Sub() Form.SaveToTextFileToolStripMenuItem.PerformClick()))
        Threading.Thread.Sleep(1500)
    End Sub

    Private Shared Function Hex(ByVal hash As Byte()) As String
        ' BitConverter gives "6F-59-..."; dropping the dashes leaves upper-case hex, matching the
        ' SHA256 box as is.
        Return BitConverter.ToString(hash).Replace("-", "")
    End Function

    <Fact>
    Public Sub Browse_FillsTheBoxesAndEnablesTheMenus()
        Browse(Sample)

        Assert.Equal(Sample, Form.txtPath.Text)
        Assert.Equal("6f5902ac237024bdd0c176cb93063dc4", Form.txtMD5.Text)
        ' SHA1 and SHA256 are taken of the path's text, as the code computes them.
        Assert.Equal(Hex(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes(Sample))).ToLower(), Form.txtShA1.Text)
        Assert.Equal(Hex(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(Sample))), Form.txtSHA256.Text)
        ' "hello world" plus the line feed is 11 + 1 = 12 bytes.
        Assert.Equal("12", Form.txtSize.Text)
        ' The KB box holds 12 / 1024 as a Double formatted by ToString, so the check follows the
        ' current culture.
        Assert.Equal((12 / 1024).ToString(), Form.txtSizeKB.Text)
        Assert.Equal("Normal", Form.txtAttribute.Text)
        Assert.Equal(File.GetLastWriteTime(Sample).ToString(), Form.txtWritten.Text)
        Assert.Equal(File.GetCreationTime(Sample).ToString(), Form.txtCreate.Text)
        Assert.True(Form.FileToolStripMenuItem.Enabled)
        Assert.True(Form.VirusAnalysisToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub Browse_NamesHiddenBeforeReadOnly_AndAnyOtherFileNormal()
        Dim hidden As String = Path.Combine(Path.GetTempPath(), ".FileAnalyzrHidden")
        Dim link As String = Path.Combine(Path.GetTempPath(), "FileAnalyzrLink")
        File.WriteAllText(hidden, "")
        File.SetAttributes(hidden, FileAttributes.ReadOnly)
        ' ln -sf makes a symbolic link and replaces any link left by an earlier run.
        Process.Start("ln", "-sf " & hidden & " " & link).WaitForExit()
        File.SetAttributes(Sample, FileAttributes.ReadOnly)
        Try
            Browse(Sample)
            Assert.Equal("Read Only", Form.txtAttribute.Text)
            ' The file is both hidden (its name starts with a dot) and read-only, yet Hidden is
            ' expected, so Hidden takes precedence.
            Browse(hidden)
            Assert.Equal("Hidden", Form.txtAttribute.Text)
            ' Mono gives a link to a file ReparsePoint alone, as Windows gives most files Archive alone.
            File.SetAttributes(hidden, FileAttributes.Normal)
            Browse(link)
            Assert.Equal("Normal", Form.txtAttribute.Text)
        Finally
            File.Delete(link)
            File.Delete(hidden)
        End Try
    End Sub

    <Fact>
    Public Sub AnalysisTask_AnalyzesThePathInTheBoxAgain()
        Browse(Sample)
        File.WriteAllText(Sample, "changed")

        ' analysisTask rereads whatever path is already in the box, so it sees the new contents
        ' without browsing again.
        Assert.Empty(Answer(Sub() Form.analysisTask.PerformClick()))

        Assert.Equal("8977dfac2f8e04cb96e66882235f5aba", Form.txtMD5.Text)
        ' "changed" is 7 bytes, down from 12.
        Assert.Equal("7", Form.txtSize.Text)
    End Sub

    <Fact>
    Public Sub AnalysisTask_SaysWhyItFails_AndClosesOnlyOnAFileInUse()
        ' With no file chosen, analysis fails with a general message and the window stays open.
        Dim said As String = Assert.Single(Answer(Sub() Form.analysisTask.PerformClick()))
        Assert.StartsWith("Could not analyze the file. ", said)
        Assert.False(Form.IsDisposed)

        Browse(Sample)
        ' FileShare.None holds the file exclusively, so the form's read fails as in use; that case
        ' alone closes the form.
        Using held As New FileStream(Sample, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.Equal({"Could not analyze the file as it is in use by another program."}, Answer(Sub() Form.analysisTask.PerformClick()))
        End Using
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SaveToTextFile_AppendsAnEntryAndOpensTheLog()
        Browse(Sample)

        Save()
        Save()

        Dim entry As String = "File Path: " & Sample & vbLf & "MD5 Hash: 6f5902ac237024bdd0c176cb93063dc4" & vbLf
        Dim logged As String = File.ReadAllText(Log)
        ' Splitting on the entry yields one more piece than there are matches, so two saves give 3
        ' pieces, hence 2.
        Assert.Equal(2, logged.Split({entry}, StringSplitOptions.None).Length - 1)
        Assert.EndsWith("Last written to: " & Form.txtWritten.Text & vbLf & vbLf, logged)
    End Sub

    <Fact>
    Public Sub DeleteOldLogs_DeletesTheLogOrSaysThereIsNone()
        File.WriteAllText(Log, "an old entry")
        Browse(Sample)

        Assert.Equal({"All old log files were deleted."}, Answer(Sub() Form.oldbtn.PerformClick()))
        Assert.False(File.Exists(Log))
        ' After the delete, the button is hidden; clicking it anyway reports that there is nothing
        ' to delete.
        Assert.False(Form.oldbtn.Available)
        Assert.Equal({"There wasn't anything to delete."}, Answer(Sub() Form.oldbtn.PerformClick()))

        Save()
        ' Saving writes the log again and shows the button once more.
        Assert.True(Form.oldbtn.Available)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Browse(Sample)
        Form.ExitToolStripMenuItem.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    Private Sub Mouse(ByVal happening As String)
        ' OnMouseDown and the other handlers are protected, so they are called through reflection
        ' on the title panel.
        GetType(Control).GetMethod(happening, BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Form.Panel1, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    <Fact>
    Public Sub TitlePanel_DragsTheWindowUntilReleased()
        Dim left As Integer = Form.Left
        Dim top As Integer = Form.Top
        Cursor.Position = New Drawing.Point(left + 30, top + 10)
        ' The event args always carry (0, 0), so only Cursor.Position differs between calls.
        Mouse("OnMouseDown")
        Cursor.Position = New Drawing.Point(left + 100, top + 30)
        Mouse("OnMouseMove")
        Mouse("OnMouseUp")
        Cursor.Position = New Drawing.Point(left + 200, top + 50)
        Mouse("OnMouseMove")

        ' The cursor moved from (left+30, top+10) to (left+100, top+30) while held, a shift of
        ' (70, 20); the move after release to (left+200, top+50) must not count.
        Assert.Equal(left + 70, Form.Left)
        Assert.Equal(top + 20, Form.Top)
    End Sub

    <Fact>
    Public Sub ThreatExpert_WarnsBeforeItsLookup()
        Browse(Sample)

        ' Mono's own Process.Start of a URL then fails here (see the README), so its exception is let be.
        Dim said As List(Of String) = Answer(Sub() Record.Exception(Sub() Form.ThreatToolStripMenuItem.PerformClick()))

        ' Only the warning box may appear before the lookup starts.
        Assert.Equal({"If ThreatExpert does not have this threat in its database it will automatically go to the front page"}, said)
    End Sub
End Class

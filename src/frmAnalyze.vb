Imports System.IO
Imports FileAnalyzr.Functions

''' <summary>
''' This is the main window. Each analysis fills the result boxes from the chosen path, and the log
''' always lives in the temp folder.
''' </summary>
Public Class frmAnalyze
    ''' <summary>
    ''' Function for taking a file and analyzing it.
    ''' This portion of the project uses a lot of code from the sources section. 
    ''' </summary>

    Private path As String

    'Looking for a file
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor = Cursors.WaitCursor
        Dim ofdlg As New OpenFileDialog
        'Show all files
        ofdlg.Filter = "All Files| *.*"

        'doubtful if it works problem here
        ofdlg.InitialDirectory = True
        'If something is selected. Do these things
        If ofdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Activate both File Menus
            FileToolStripMenuItem.Enabled = True
            ' Both menus start disabled, so save and the lookups are only reachable after a file
            ' has been analyzed.
            VirusAnalysisToolStripMenuItem.Enabled = True
            'Take the contents of the text box and put it in the next.
            txtPath.Text = ofdlg.FileName
            ' The later calls use this field, not the dialog, so the analyze button can rerun on
            ' the same path.
            path = txtPath.Text
            'This is needed to clear the picturebox
            PictureBox3.Image = Nothing

            'Text boxes populated
            txtMD5.Text = Functions.MD5CalcFile(path)
            txtShA1.Text = Functions.getSHA1Hash(path)
            txtSHA256.Text = Functions.getSHA256Hash(path)
            txtSize.Text = Functions.GetSize(path)
            txtSizeKB.Text = Functions.GetSizeKB(path)

            ' file Attributes

            If (File.GetAttributes(path) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                ' Hidden is tested first, so a file that is both hidden and read-only shows only
                ' "Hidden". Any other file, such as one with only the archive attribute, is "Normal".
                txtAttribute.Text = "Hidden"
            ElseIf (File.GetAttributes(path) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                txtAttribute.Text = "Read Only"

            Else
                txtAttribute.Text = "Normal"
            End If

            ' The DateTime becomes text in the current culture's format, and the log lines copy
            ' these boxes, so the logged dates use the same format.
            txtAccess.Text = File.GetLastAccessTime(path)
            txtCreate.Text = File.GetCreationTime(path)
            txtWritten.Text = File.GetLastWriteTime(path)
            ' The picture was cleared above, so a failed icon load leaves it empty rather than
            ' showing the previous file's icon.
            Try
                'This needs to be wrapped in a try catch because if it cannot load the icon the program will crash
                PictureBox3.Image = ReturnIcon(txtPath.Text, 0, False).ToBitmap
            Catch ex As Exception
            End Try
        End If
        'Revert back to default cursor. This is less helpful then i thought it would be.
        Cursor = Cursors.Default
    End Sub

    'If the old log file exists show the old logs button.
    Private Sub frmAnalyze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This path must match the one used by save and delete, or the menu item will not
            ' reflect the real log.
            Dim filePath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\AnalyzrLog.txt"
            If My.Computer.FileSystem.FileExists(filePath) = True Then
                oldbtn.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'Analyze a file by supplying a Path from the Textbox. 
    Private Sub analysisTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analysisTask.Click
        Try
            'Activate both File Menus
            FileToolStripMenuItem.Enabled = True
            VirusAnalysisToolStripMenuItem.Enabled = True
            ' txtPath is read-only, so this is the last browsed path or empty.
            path = txtPath.Text
            'This is needed to clear the picturebox
            PictureBox3.Image = Nothing

            'Text boxes populated
            txtMD5.Text = Functions.MD5CalcFile(path)
            txtShA1.Text = Functions.getSHA1Hash(path)
            txtSHA256.Text = Functions.getSHA256Hash(path)
            txtSize.Text = Functions.GetSize(path)
            txtSizeKB.Text = Functions.GetSizeKB(path)

            ' file Attributes

            If (File.GetAttributes(path) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                txtAttribute.Text = "Hidden"
            ElseIf (File.GetAttributes(path) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                txtAttribute.Text = "Read Only"

            Else
                txtAttribute.Text = "Normal"
            End If

            txtAccess.Text = File.GetLastAccessTime(path)
            txtCreate.Text = File.GetCreationTime(path)
            txtWritten.Text = File.GetLastWriteTime(path)
            Try
                'This needs to be wrapped in a try catch because if it cannot load the icon the program will crash
                PictureBox3.Image = ReturnIcon(txtPath.Text, 0, False).ToBitmap
            Catch ex As Exception

            End Try
        Catch ex As IOException When ex.HResult = &H80070020
            ' Only a sharing violation means the file is in use; it shows this message and closes
            ' the form.
            MsgBox("Could not analyze the file as it is in use by another program.")
            'Gracefully exit with the bad program.
            Me.Close()
        Catch ex As Exception
            MsgBox("Could not analyze the file. " & ex.Message)
        End Try
    End Sub

    'Writes all of the logs out to a file then opens the logs in notepad.
    Private Sub SaveToTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToTextFileToolStripMenuItem.Click
        'Log Path
        Try
            Dim path As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\AnalyzrLog.txt"
            ' AppendText creates the log if it is missing and otherwise adds to the end, so
            ' entries from earlier runs are kept.
            Dim Writer As TextWriter = File.AppendText(path)

            Writer.WriteLine("File Path: " + txtPath.Text)
            Writer.WriteLine("MD5 Hash: " + txtMD5.Text)
            Writer.WriteLine("SHA1 Hash: " + txtShA1.Text)
            Writer.WriteLine("SHA256 Hash: " + txtSHA256.Text)
            Writer.WriteLine("Size in bytes: " + txtSize.Text)
            Writer.WriteLine("Size in kilobytes: " + txtSizeKB.Text)
            Writer.WriteLine("Date Created: " + txtCreate.Text)
            Writer.WriteLine("Last Accessed: " + txtAccess.Text)
            Writer.WriteLine("Last written to: " + txtWritten.Text)
            ' The blank line separates one entry from the next in the appended log.
            Writer.WriteLine("")

            Writer.Close()
            ' Once a log exists, the delete item is shown.
            oldbtn.Visible = True
        Catch ex As Exception
            MsgBox("Could not save to log file")
        End Try
        'Open Notepad and display the File representing the logs.
        Try
            Dim path As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\AnalyzrLog.txt"
            ' This runs even when the save above failed, so Notepad may show an older log or
            ' report a missing file.
            Process.Start("Notepad.Exe", path)
        Catch ex As Exception
            MsgBox("Could not open log file.")
        End Try
    End Sub
    'Deleting the temporary log file stored the temp path
    Private Sub DeleteOldLogsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oldbtn.Click
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\AnalyzrLog.txt"
        If My.Computer.FileSystem.FileExists(path) Then
            My.Computer.FileSystem.DeleteFile(path)
            MsgBox("All old log files were deleted.")
            ' The item is hidden again because there is nothing left to delete.
            oldbtn.Visible = False
        Else
            MsgBox("There wasn't anything to delete.")
        End If
    End Sub
    'Gracefully Exit
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ' Button handlers for the webpage

    Private Sub DocumentationToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentationToolStripMenuItem2.Click
        Process.Start("http://docs.fenvefen.example/fileanalyzr/")
    End Sub

    'If the user selects virus analysis from vicheck check the site with the MD5 passed through
    Private Sub ViCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViCheckToolStripMenuItem.Click
        ' This sends whatever MD5 is shown, which is the last analyzed file.
        Process.Start("https://www.vicheck.ca/md5query.php?hash=" + txtMD5.Text)
    End Sub
    'Same with threatexpert, difference warning the user that if it cannot find the threat it will be rerouted to the front page
    Private Sub ThreatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThreatToolStripMenuItem.Click
        MsgBox("If ThreatExpert does not have this threat in its database it will automatically go to the front page", MsgBoxStyle.Information)
        Process.Start("http://www.threatexpert.com/report.aspx?md5=" + txtMD5.Text)
    End Sub
    'This is needed to Drag the window
    Private doDrag As Boolean
    Private x As Integer
    Private y As Integer

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        Me.doDrag = True
        ' Stores the cursor's offset from the form's corner so the window keeps the same grip
        ' point while dragging. For example, with Left at 100 and the cursor at X 130, x is 30;
        ' moving the cursor to 200 puts Left at 170.
        Me.x = Cursor.Position.X - Me.Left
        Me.y = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If Me.doDrag Then
            Me.Top = Cursor.Position.Y - y
            Me.Left = Cursor.Position.X - x
        End If
    End Sub

    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        Me.doDrag = False
    End Sub

    Private Sub frmAnalyze_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub VisitWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitWebsiteToolStripMenuItem.Click
        Process.Start("http://fenvefen.example")
    End Sub

End Class

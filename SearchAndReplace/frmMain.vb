Imports System.Text.RegularExpressions

Public Class frmMain
    ''' <summary>
    ''' Holds the saved file-mask history. The constructor loads it, a fresh Settings replaces it if
    ''' loading throws, and it is written back when the form closes.
    ''' </summary>
    Dim currentSettings As New Settings
    ''' <summary>
    ''' Set by the Cancel button and checked by SearchForFiles after each file. The search loop
    ''' calls Application.DoEvents, so the click can be handled while a search is running.
    ''' </summary>
    Dim bolCancel As Boolean

    Public Sub New()

        InitializeComponent()
        ' LoadSettings runs after InitializeComponent because UpdateFileMask binds data to
        ' cboFileMask, which must already exist.
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Any exception during load or binding leaves default settings in place, so a missing or
    ''' unreadable settings file does not stop the form from opening. In that case the combo stays
    ''' unbound.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            currentSettings.LoadMySettings()
            UpdateFileMask()
        Catch ex As Exception
            currentSettings = New Settings()
        End Try
    End Sub
    ''' <summary>
    ''' Binds the combo to the FileMask collection and renames its first column header. It is called
    ''' after loading and whenever a new mask is added to the history.
    ''' </summary>
    Private Sub UpdateFileMask()
        cboFileMask.DataSource = currentSettings.FileMask
        cboFileMask.DataBind()
        cboFileMask.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Previous File Masks"
    End Sub
    ''' <summary>
    ''' Reads the masks back from the combo's rows rather than from currentSettings, so what gets
    ''' saved matches what the combo shows. After "clear file masks" there are no rows, and this
    ''' returns an empty collection.
    ''' </summary>
    Private Function GetFileMaskRows() As System.Collections.Specialized.StringCollection
        Dim aCol As New System.Collections.Specialized.StringCollection
        Dim aRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim aEnum As Infragistics.Win.UltraWinGrid.RowEnumerator
        aEnum = cboFileMask.Rows.GetEnumerator

        While aEnum.MoveNext
            aRow = aEnum.Current
            aCol.Add(aRow.Cells(0).Value.ToString)
        End While
        Return aCol
    End Function
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        ' Saves the settings every time the form closes, whatever triggered the close.
        SaveSettings()
    End Sub

    Private Sub SaveSettings()
        With currentSettings
            .FileMask = GetFileMaskRows()
            .SaveToXML()
        End With
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Infragistics.Win.AppStyling.StyleManager.Office2007ColorScheme = Infragistics.Win.Office2007ColorScheme.Silver
        Me.Text = My.Application.Info.Title
        ' Command returns the command-line argument text. If it names an existing folder, that
        ' folder becomes the start path and the folder browser's initial selection; otherwise it
        ' is ignored.
        If System.IO.Directory.Exists(Command) Then
            txtStartPath.Text = Command()
            FolderBrowserDialog1.SelectedPath = txtStartPath.Text
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys are lower-cased before matching, so a key's casing does not matter. Unknown
        ' keys fall through and nothing happens.
        Select Case e.Tool.Key.ToLower
            Case "clear file masks"
                ' Unbinding empties the rows, so the SaveSettings call that follows reads back an
                ' empty list and saves it at once, without waiting for the form to close.
                cboFileMask.DataSource = Nothing
                cboFileMask.DataBind()
                SaveSettings()
                MsgBox("Previous file masks cleared!", MsgBoxStyle.Information, "Completed")
            Case "about"
                frmAboutBox.ShowDialog()
            Case "activate product"
                frmActivation.Update()
                frmActivation.ShowDialog()
            Case "open search"
                OpenSearchFile()
            Case "save search"
                SaveSearchFile()
            Case "exit"
                Me.Close()
            Case Else
                'Do nothing
        End Select
    End Sub

    Private Sub cmdBrowseStartPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseStartPath.Click
        FolderBrowserDialog1.ShowDialog()
        ' Cancelling the dialog keeps the earlier SelectedPath, so a previous choice can be copied
        ' again; only an empty path is skipped.
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txtStartPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim TotalMatchCount As Single
        ' Switches to the results tab and pumps messages so the tab is painted before the search
        ' occupies the UI thread.
        UltraTabControl1.SelectedTab = UltraTabPageControl2.Tab
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        TotalMatchCount = SearchForFiles(False)
        Me.Cursor = Cursors.Arrow

        ' SearchForFiles returns -1 after it has already shown its own error, so the completion
        ' message is skipped in that case.
        If TotalMatchCount >= 0 Then
            MsgBox("Search Complete. " & TotalMatchCount & " matches found", MsgBoxStyle.Information, "Completed")
        End If
    End Sub

    Private Sub cmdSearchReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchReplace.Click
        Dim TotalMatchCount As Single
        ' An empty replacement turns every match into nothing, so the user must confirm before
        ' continuing.
        If txtReplaceText.Text = "" Then
            If MsgBox("The replace field is blank. If you continue, all matches will be removed.", MsgBoxStyle.YesNo, "Are You Sure") = MsgBoxResult.No Then
                Return
            End If

        End If
        UltraTabControl1.SelectedTab = UltraTabPageControl2.Tab
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        TotalMatchCount = SearchForFiles(True)
        Me.Cursor = Cursors.Arrow

        If TotalMatchCount >= 0 Then
            ' SearchForFiles rewrites files only when activated. Without activation, matches are
            ' still counted but no file changes, and this message explains why.
            If IsActivated() = False Then
                MsgBox("Replace is available only when activated", MsgBoxStyle.Exclamation, "Not Activated")
            End If
            MsgBox("Search Complete. " & TotalMatchCount & " matches found", MsgBoxStyle.Information, "Completed")
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Only sets the flag. The loop sees it after finishing the current file, so a file that is
        ' being rewritten is always written in full.
        bolCancel = True
    End Sub
    Private Sub OpenSearchFile()

        OpenFileDialog1.Filter = "Global Search and Replace Search (*.gsr)|*.gsr"
        OpenFileDialog1.CheckPathExists() = True
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        Try
            ' A cancelled dialog leaves FileName empty, so File.Exists is false and the form keeps
            ' its values. Errors from LoadSearch are shown in a message box instead of being
            ' thrown.
            If System.IO.File.Exists(OpenFileDialog1.FileName) Then
                Dim Search As New SearchSettings
                Search.LoadSearch(OpenFileDialog1.FileName)
                txtStartPath.Text = Search.StartPath
                chkSubDirs.Checked() = Search.SubDirs
                cboFileMask.Text = Search.FileMask
                txtSearchText.Text = Search.SearchText
                txtReplaceText.Text = Search.ReplaceText
                chkRegEx.Checked() = Search.Regex
                chkMultiLine.Checked() = Search.MultiLine
                chkMatchCase.Checked() = Search.MatchCase
            End If
        Catch ex As Exception
            'error opening search file
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    Private Sub SaveSearchFile()
        SaveFileDialog1.Filter = "Global Search and Replace Search (*.gsr)|*.gsr"
        SaveFileDialog1.CheckPathExists() = True
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()

        ' FileName is cleared before the dialog, so a cancelled dialog leaves it empty and nothing is written.
        If SaveFileDialog1.FileName <> "" Then
            ' Captures every search field in the order the SearchSettings constructor takes them:
            ' start path, subfolders, mask, search text, replace text, regex, multiline and match
            ' case.
            Dim Search As New SearchSettings(txtStartPath.Text, chkSubDirs.Checked(), cboFileMask.Text, txtSearchText.Text, txtReplaceText.Text, chkRegEx.Checked(), chkMultiLine.Checked(), chkMatchCase.Checked())
            With Search
                .filename = SaveFileDialog1.FileName
                .SaveToXML()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Returns the total number of matches, or -1 if anything throws. In regex mode it reads every
    ''' file matching the masks and counts hits with Regex.Matches. In plain mode FindInFiles first
    ''' picks out the files that contain the text, and CountInstances counts the hits. Each matching
    ''' file becomes a FileResults row in FileArray, which is bound to the grid at the end.
    ''' </summary>
    Private Function SearchForFiles(ByVal bolReplace As Boolean) As Single

        Dim FileArray As Microsoft.VisualBasic.Collection
        Dim sFile As String
        Dim CompareType As CompareMethod
        Dim Recursive As Microsoft.VisualBasic.FileIO.SearchOption
        Dim Files() As String
        Dim LastTick As Long
        Dim FirstTick As Long
        Dim TotalMatchCount As Integer
        Dim sr As System.IO.StreamReader
        Dim MatchMatches As MatchCollection
        Dim FileEncoding As System.Text.Encoding

        FirstTick = Environment.TickCount
        FileArray = New Microsoft.VisualBasic.Collection
        TotalMatchCount = 0
        cmdCancel.Enabled = True
        bolCancel = False

        ' CompareType is used only in the plain-text branch; GetRegexOptions handles case for
        ' regex searches.
        If chkMatchCase.Checked = True Then
            CompareType = CompareMethod.Binary
        Else
            CompareType = CompareMethod.Text
        End If

        'Get search type
        If chkSubDirs.Checked = True Then
            Recursive = FileIO.SearchOption.SearchAllSubDirectories
        Else
            Recursive = FileIO.SearchOption.SearchTopLevelOnly
        End If

        Try 'Main Try/Catch
            ' Masks are separated by "|". For example, "*.txt|*.vb" gives {"*.txt", "*.vb"}, both
            ' passed as wildcards to GetFiles and FindInFiles.
            Files = Split(cboFileMask.Text, "|", , CompareMethod.Binary)
            ' This walks the folder tree once just to count the files that fit the masks. The
            ' count is the number of files searched, not the number of matches.
            Me.UltraStatusBar1.Panels(0).Text = "Searched: " & My.Computer.FileSystem.GetFiles(txtStartPath.Text, Recursive, Files).Count.ToString & " files"
            Application.DoEvents()

            If chkRegEx.Checked Then
                For Each strFile As String In My.Computer.FileSystem.GetFiles(txtStartPath.Text, Recursive, Files)

                    ' Reads the file as UTF-8 without a BOM unless a byte-order mark says
                    ' otherwise. CurrentEncoding is read after ReadToEnd, once detection has
                    ' happened, so a rewrite uses the same encoding.
                    sr = New System.IO.StreamReader(strFile, New System.Text.UTF8Encoding(False), True)
                    Dim Results As New FileResults
                    sFile = sr.ReadToEnd()
                    FileEncoding = sr.CurrentEncoding
                    sr.Close()

                    ' The search text is treated as a pattern, so "." or "(" have regex meaning
                    ' here. An invalid pattern throws, and the outer Catch ends the whole search
                    ' with -1.
                    MatchMatches = Regex.Matches(sFile, txtSearchText.Text, GetRegexOptions)

                    If MatchMatches.Count > 0 Then
                        Results.FileName = strFile
                        Results.Matches = MatchMatches.Count

                        ' A file is rewritten only when replacing and the activation check passes.
                        ' Otherwise its matches are recorded and the file is left as it was read.
                        If bolReplace And IsActivated() Then
                            sFile = Regex.Replace(sFile, txtSearchText.Text, txtReplaceText.Text, GetRegexOptions)
                            SaveContents(sFile, strFile, FileEncoding)
                        End If

                        ' Matches are counted before any replacement, so the totals are the same
                        ' for a search and for a search-and-replace.
                        TotalMatchCount += Results.Matches

                        FileArray.Add(Results)
                        UltraStatusBar1.Panels(1).Text = "Matched: " & TotalMatchCount.ToString
                        Application.DoEvents()
                    End If

                    ' Cancel is checked after every file, including files with no matches.
                    If bolCancel Then Exit For
                Next
            Else

                'First get all of the files that match
                'Then look to see if it contains the search string
                'Then actually do the replacement.

                For Each MatchingFile As String In My.Computer.FileSystem.FindInFiles(txtStartPath.Text, txtSearchText.Text, Not (chkMatchCase.Checked), Recursive, Files)

                    ' FindInFiles has already kept only files containing the text (ignoring case
                    ' when Match Case is off), so unlike the regex branch no zero-count check
                    ' follows.
                    sr = New System.IO.StreamReader(MatchingFile, New System.Text.UTF8Encoding(False), True)
                    Dim Results As New FileResults
                    sFile = sr.ReadToEnd()
                    FileEncoding = sr.CurrentEncoding
                    sr.Close()

                    Results.FileName = MatchingFile
                    ' Counts with the same CompareType that Replace uses below, so the reported
                    ' count matches the occurrences replaced.
                    Results.Matches = CountInstances(sFile, txtSearchText.Text, CompareType)

                    If bolReplace And IsActivated() Then
                        ' Start 1 and count -1 replace every non-overlapping occurrence in the
                        ' file.
                        sFile = Replace(sFile, txtSearchText.Text, txtReplaceText.Text, 1, -1, CompareType)
                        SaveContents(sFile, MatchingFile, FileEncoding)
                    End If

                    TotalMatchCount += Results.Matches

                    FileArray.Add(Results)
                    UltraStatusBar1.Panels(1).Text = "Matched: " & TotalMatchCount.ToString
                    Application.DoEvents()
                    If bolCancel Then Exit For
                Next
            End If
            ' If nothing matched, one blank row with 0 matches is bound, so the grid stops showing
            ' the previous search's results.
            If FileArray.Count > 0 Then
                FileResultsBindingSource.DataSource = FileArray
            Else
                Dim DummyResult As New FileResults()
                DummyResult.FileName = ""
                DummyResult.Matches = 0
                FileArray.Add(DummyResult)
                FileResultsBindingSource.DataSource = FileArray
            End If
            LastTick = Environment.TickCount
            ' TickCount is in milliseconds. For example, 2500 elapsed milliseconds shows as "2.5
            ' seconds".
            UltraStatusBar1.Panels(2).Text = "Elapsed: " & String.Format("{0} seconds", (LastTick - FirstTick) / 1000)
            ' A mask enters the history only after a search finishes without an exception.
            SaveFileMask()
            SearchForFiles = TotalMatchCount
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            ' The -1 tells both button handlers that an error was already reported.
            SearchForFiles = -1
        End Try
    End Function

    ''' <summary>
    ''' Counts non-overlapping hits. For example, "aaaa" with "aa" finds positions 1 and 3, giving
    ''' 2, because each next search starts at lPos + Len.
    ''' </summary>
    Private Function CountInstances(ByVal SourceString As String, ByVal SearchString As String, ByVal Compare As Microsoft.VisualBasic.CompareMethod) As Integer
        Dim Count As Integer = 0
        Dim lPos As Integer = 1
        Try
            ' InStr is 1-based and returns 0 when not found. Each next search starts just past the
            ' previous match. An empty search string would never advance, so it counts no matches.
            If SearchString = "" Then Return Count
            lPos = InStr(lPos, SourceString, SearchString, Compare)
            Do While lPos > 0
                Count = Count + 1
                lPos = InStr(lPos + Len(SearchString), SourceString, SearchString, Compare)
            Loop
        Catch ex As Exception
        End Try
        ' If an exception occurs, the count reached so far is returned.
        Return Count

    End Function
    ''' <summary>
    ''' Exactly one of Multiline or Singleline is always set, with IgnoreCase added when Match Case
    ''' is off. For example, Match Case off and Multiline off gives IgnoreCase Or Singleline.
    ''' Multiline lets ^ and $ match at line breaks, while Singleline lets "." match newlines.
    ''' </summary>
    Private Function GetRegexOptions() As RegexOptions
        'Note: To use both IgnoreCase + Singleline/Multiline I need to bitwise OR them.
        Dim Options As RegexOptions = RegexOptions.None
        If chkMatchCase.Checked = False Then
            Options = RegexOptions.IgnoreCase
        End If

        If Options = RegexOptions.None Then

            If chkMultiLine.Checked Then
                Options = RegexOptions.Multiline
            Else
                Options = RegexOptions.Singleline
            End If
        Else

            If chkMultiLine.Checked Then
                Options = (Options Or RegexOptions.Multiline)
            Else
                Options = (Options Or RegexOptions.Singleline)
            End If
        End If

        Return Options

    End Function
    Private Sub SaveContents(ByVal Contents As String, ByVal path As String, ByVal FileEncoding As System.Text.Encoding)
        ' Append is False, so the whole file is overwritten with the new contents, in the encoding
        ' it was read with.
        Using writer As New System.IO.StreamWriter(path, False, FileEncoding)
            writer.Write(Contents)
            writer.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Adds the current mask only if it is not already in the history. The comparison is
    ''' case-sensitive, so "*.TXT" and "*.txt" are stored as separate entries.
    ''' </summary>
    Private Sub SaveFileMask()

        If currentSettings.FileMask.Contains(cboFileMask.Text) = False Then
            currentSettings.FileMask.Add(cboFileMask.Text)
            UpdateFileMask()
        End If

    End Sub
    ''' <summary>
    ''' Counts as activated only when the storage file reads successfully and its ID is positive. A
    ''' failed read, or an ID of zero or below, means not activated.
    ''' </summary>
    Private Function IsActivated() As Boolean
        'function returns false if in demo mode (not activated) 
        Dim MyIsoStorage As New MyIsoStorage
        If MyIsoStorage.ReadFile() Then
            If MyIsoStorage.ID > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Private Sub chkRegEx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegEx.CheckedChanged
        ' The Multiline option affects only GetRegexOptions, so the checkbox is enabled only in
        ' regex mode.
        If chkRegEx.Checked Then
            Me.chkMultiLine.Enabled = True
        Else
            Me.chkMultiLine.Enabled = False
        End If
    End Sub

    Public Function OpenDocument(ByVal DocName As String) As Boolean
        Try
            ' Opens the path with its associated program. Any failure, such as an empty path or no
            ' associated program, returns False instead of throwing.
            Process.Start(DocName)
            OpenDocument = True
        Catch
            OpenDocument = False
        End Try
    End Function
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' The first cell holds the file path. On the blank placeholder row it is empty, so
        ' OpenDocument fails quietly.
        OpenDocument(e.Row.Cells(0).Text)
    End Sub
End Class

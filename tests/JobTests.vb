Imports SearchAndReplace

' One test a job of the program, each through frmMain as the program joins it.
Public Class JobTests
    Inherits FolderFixture

    <Test>
    Public Sub Start_ShowsTitleTabsAndMenus()
        Dim p As New Program(folder, "", "")
        Assert.AreEqual("Global Search and Replace", p.Form.Text)
        CollectionAssert.AreEqual({"Search Criteria", "Results"}, p.Form.UltraTabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
        ' Single fails unless the top dock area holds exactly one menu strip.
        Dim strip = p.Form._Form1_Toolbars_Dock_Area_Top.Controls.OfType(Of MenuStrip).Single
        ' The expected list is the drop-down items of every top-level entry, flattened in strip
        ' order, so "About" appears twice because two items carry that caption.
        CollectionAssert.AreEqual({"Clear Previous File Masks", "About", "Activate Product", "Global Search and Replace 2.0", "Open Search", "Save Search", "Exit", "About"},
            strip.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(i) i.DropDownItems.OfType(Of ToolStripMenuItem)).Select(Function(i) i.Text))
    End Sub

    <Test>
    Public Sub Browse_PutsChosenFolderIntoStartPath()
        Dim p As New Program("", "", "")
        ' The answer ignores the form it is given; it sets the dialog's folder as if picked, then
        ' confirms.
        p.Answer = Function(f)
                       p.Form.FolderBrowserDialog1.SelectedPath = folder
                       Return DialogResult.OK
                   End Function
        p.Click(p.Form.cmdBrowseStartPath)
        Assert.AreEqual(folder, p.Form.txtStartPath.Text)
    End Sub

    <Test>
    Public Sub Search_CountsMatchesPerFileWithAndWithoutMatchCase()
        ' The mask joins two patterns with a bar, and the fixture folder holds a.txt, b.txt and
        ' c.vb, as the empty-text search below shows.
        Dim p As New Program(folder, "*.txt|*.vb", "hello")
        p.Click(p.Form.cmdSearch)
        ' Without match case, a.txt's "Hello world, hello again" counts 2 and c.vb counts 1, while
        ' b.txt has no match and gets no row.
        CollectionAssert.AreEquivalent({"a.txt=2", "c.vb=1"}, p.Rows)
        ' Three files were searched, and the matched total is 2 + 1 = 3.
        Assert.AreEqual("Searched: 3 files", p.Form.UltraStatusBar1.Panels(0).Text)
        Assert.AreEqual("Matched: 3", p.Form.UltraStatusBar1.Panels(1).Text)
        StringAssert.StartsWith("Elapsed: ", p.Form.UltraStatusBar1.Panels(2).Text)
        ' A finished search switches to the results tab.
        Assert.AreSame(p.Form.UltraTabPageControl2, p.Form.UltraTabControl1.SelectedTab.TabPage)
        p.Form.chkMatchCase.Checked = True
        p.Click(p.Form.cmdSearch)
        ' With match case, only the lowercase "hello" in a.txt counts, giving 1.
        CollectionAssert.AreEquivalent({"a.txt=1", "c.vb=1"}, p.Rows)
        p.Form.txtSearchText.Text = ""
        p.Click(p.Form.cmdSearch)
        ' An empty search text lists every searched file, each with 0.
        CollectionAssert.AreEquivalent({"a.txt=0", "b.txt=0", "c.vb=0"}, p.Rows)
        ' Each of the three searches ends with a prompt captioned "Completed".
        CollectionAssert.AreEqual({"Completed", "Completed", "Completed"}, p.Captions)
    End Sub

    <Test>
    Public Sub RegexSearch_AppliesMatchCaseAndMultiline()
        Dim p As New Program(folder, "*.*", "hello")
        p.Form.chkRegEx.Checked = True
        ' Ticking RegEx enables MultiLine.
        Assert.IsTrue(p.Form.chkMultiLine.Enabled)
        p.Click(p.Form.cmdSearch)
        CollectionAssert.AreEquivalent({"a.txt=2", "c.vb=1"}, p.Rows)
        p.Form.chkMatchCase.Checked = True
        p.Click(p.Form.cmdSearch)
        CollectionAssert.AreEquivalent({"a.txt=1", "c.vb=1"}, p.Rows)
        p.Form.txtSearchText.Text = "^b"
        p.Form.chkMultiLine.Checked = True
        p.Click(p.Form.cmdSearch)
        ' Match case is still on, and with MultiLine ^ also matches after each line break, so only
        ' c.vb has a line starting with lowercase b.
        CollectionAssert.AreEqual({"c.vb=1"}, p.Rows)
        p.Form.chkMultiLine.Checked = False
        p.Click(p.Form.cmdSearch)
        ' Without MultiLine, ^ anchors only at the start of each file, so nothing matches, and the
        ' grid then holds one row with no file name and a count of 0.
        CollectionAssert.AreEqual({"=0"}, p.Rows)
    End Sub

    <Test>
    Public Sub Replace_AsksOnBlankThenLeavesFilesWhenNotActivated()
        Dim p As New Program(folder, "*.txt", "hello")
        ' A form captioned "Are You Sure" is refused, and every other prompt is accepted.
        p.Answer = Function(f) If(f.Text = "Are You Sure", DialogResult.No, DialogResult.OK)
        p.Click(p.Form.cmdSearchReplace)
        ' A blank replacement text prompts first, and refusing stops before any search, leaving no
        ' rows.
        CollectionAssert.AreEqual({"Are You Sure"}, p.Captions)
        Assert.IsEmpty(p.Rows)
        p.Form.txtReplaceText.Text = "bye"
        p.Click(p.Form.cmdSearchReplace)
        ' With "bye", the program warns that it is not activated, still searches and counts 2 in
        ' a.txt, yet leaves the file's text as it was.
        CollectionAssert.AreEqual({"Are You Sure", "Not Activated", "Completed"}, p.Captions)
        CollectionAssert.AreEqual({"a.txt=2"}, p.Rows)
        Assert.AreEqual("Hello world, hello again", File.ReadAllText(Path.Combine(folder, "a.txt")))
    End Sub

    <Test>
    Public Sub Cancel_StopsSearchAfterCurrentFile()
        Dim p As New Program(folder, "*.txt|*.vb", "hello")
        ' Panel 1 shows the matched count, so Cancel is clicked from inside the running search as
        ' soon as it changes, and the run is expected to end with one row.
        AddHandler p.Form.UltraStatusBar1.Panels(1).TextChanged, Sub() p.Form.cmdCancel.PerformClick()
        p.Click(p.Form.cmdSearch)
        Assert.AreEqual(1, p.Rows.Count)
    End Sub

    <Test>
    Public Sub FileMaskHistory_IsSavedOnCloseAndOfferedAtNextStart()
        Dim p As New Program(folder, "*.vb", "hello")
        p.Click(p.Form.cmdSearch)
        ' Closing the form stores the mask history that the next instance loads into the mask
        ' list.
        p.Form.Close()
        Dim again As New Program(folder, "", "")
        CollectionAssert.AreEqual({"*.vb"}, again.Form.cboFileMask.Items)
    End Sub

    <Test>
    Public Sub ClearFileMasks_EmptiesAndSavesTheList()
        Dim p As New Program(folder, "*.vb", "hello")
        p.Click(p.Form.cmdSearch)
        ' Clearing ends with a "Completed" prompt, and a fresh instance must find the list empty
        ' too.
        p.Menu("Clear Previous File Masks")
        Assert.IsEmpty(p.Form.cboFileMask.Items)
        Assert.AreEqual("Completed", p.Captions.Last)
        Assert.IsEmpty(New Program(folder, "", "").Form.cboFileMask.Items)
    End Sub

    <Test>
    Public Sub SaveSearch_WritesTheFieldsAndACancelledDialogWritesNothing()
        Dim gsr = Path.Combine(folder, "my.gsr")
        Dim p As New Program(folder, "*.txt", "hello")
        p.Form.chkRegEx.Checked = True
        p.Answer = Function(f)
                       p.Form.SaveFileDialog1.FileName = gsr
                       Return DialogResult.OK
                   End Function
        p.Menu("Save Search")
        Dim saved As New SearchSettings
        saved.LoadSearch(gsr)
        ' Regex is compared as text, so True must come back as "True".
        Assert.AreEqual({folder, "*.txt", "hello", "True"}, {saved.StartPath, saved.FileMask, saved.SearchText, CStr(saved.Regex)})
        p.Form.txtSearchText.Text = "changed"
        ' Cancelling the save dialog must leave the file holding "hello", not "changed".
        p.Answer = Function(f) DialogResult.Cancel
        p.Menu("Save Search")
        saved.LoadSearch(gsr)
        Assert.AreEqual("hello", saved.SearchText)
    End Sub

    <Test>
    Public Sub OpenSearch_ReadsTheFieldsBack()
        Dim gsr = Path.Combine(folder, "my.gsr")
        ' The positional arguments match the assertions below: the second argument, the only
        ' False, is the sub-folder flag, and the last three are True.
        Dim search As New SearchSettings(folder, False, "*.vb", "find", "put", True, True, True)
        search.filename = gsr
        search.SaveToXML()
        Dim p As New Program("", "", "")
        p.Answer = Function(f)
                       p.Form.OpenFileDialog1.FileName = gsr
                       Return DialogResult.OK
                   End Function
        p.Menu("Open Search")
        With p.Form
            Assert.AreEqual({folder, "*.vb", "find", "put"}, { .txtStartPath.Text, .cboFileMask.Text, .txtSearchText.Text, .txtReplaceText.Text})
            Assert.AreEqual({False, True, True, True}, { .chkSubDirs.Checked, .chkRegEx.Checked, .chkMultiLine.Checked, .chkMatchCase.Checked})
        End With
    End Sub

    <Test>
    Public Sub DoubleClickRow_OpensTheFoundFile()
        Dim script = Path.Combine(folder, "open.sh")
        ' The found file is a shell script that creates "opened" when run; the test expects
        ' opening it to run it, which needs /bin/sh and chmod.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch """ & folder & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        ' Searching *.sh for "touch" makes the script a result row.
        Dim p As New Program(folder, "*.sh", "touch")
        p.Click(p.Form.cmdSearch)
        Dim cell As New DataGridViewCellEventArgs(0, 0)
        ' OnCellDoubleClick is protected, so reflection calls it with row 0, which raises the
        ' grid's DoubleClickRow for the first row.
        p.Form.UltraGrid1.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.Form.UltraGrid1, {cell})
        ' The script runs in another process, so the test polls every 50 ms for up to 10 seconds
        ' before asserting.
        Dim deadline = Now.AddSeconds(10)
        Do Until File.Exists(Path.Combine(folder, "opened")) OrElse Now > deadline
            Threading.Thread.Sleep(50)
        Loop
        FileAssert.Exists(Path.Combine(folder, "opened"))
    End Sub

    <Test>
    Public Sub About_ShowsTheAssemblyDetails()
        Dim p As New Program(folder, "", "")
        Dim shown As New List(Of String)
        p.Answer = Function(f)
                       ' Collects the text of every label on the form shown, here the about box.
                       shown.AddRange(f.Controls.OfType(Of Label).Select(Function(l) l.Text))
                       Return DialogResult.OK
                   End Function
        p.Menu("About")
        CollectionAssert.IsSubsetOf({"Global Search and Replace", "Version 2.0.0.0", "Searches, and when activated replaces, text in the files of a folder."}, shown)
        ' Only one captioned form appears, and its caption comes from the assembly title.
        CollectionAssert.AreEqual({"About Global Search and Replace"}, p.Captions)
    End Sub

    <Test>
    Public Sub ActivateProduct_ChecksFieldsAndIsRefusedByTheServer()
        ' Starts the activation server under mono; it refuses every request.
        Dim server = Process.Start("mono", Path.Combine(TestContext.CurrentContext.TestDirectory, "ActivationServer.exe"))
        ' Under a test runner the settings come from the runner's own config, so the program's setting is
        ' pointed at the address that App.config gives, on this machine.
        Global.SearchAndReplace.My.MySettings.Default("SearchAndReplace_gsractivation_activation") = XDocument.Load(Path.Combine(TestContext.CurrentContext.TestDirectory, "SearchAndReplace.exe.config")).Descendants("value").Single.Value
        Try
            ' Gives the server a second to start listening before the program contacts it.
            Threading.Thread.Sleep(1000)
            Dim p As New Program(folder, "", "")
            Dim errors As New List(Of String)
            Dim status As String = Nothing
            Dim deactivate As Boolean = True
            p.Answer = Function(f)
                           Dim a = CType(f, frmActivation)
                           a.txtEmail.Text = "not an address"
                           ' The first click, with a malformed email and no serial number, should
                           ' stop at the field checks and set an error on each field.
                           a.cmdActivate.PerformClick()
                           errors.Add(a.ErrorProvider1.GetError(a.txtEmail))
                           errors.Add(a.ErrorProvider1.GetError(a.txtSerialNumber))
                           a.txtEmail.Text = "user@example.com"
                           a.txtSerialNumber.Text = "ABC-123"
                           ' The second click passes the field checks and reaches the server,
                           ' whose refusal shows in the status label and leaves Deactivate
                           ' disabled.
                           a.cmdActivate.PerformClick()
                           status = a.lblStatus.Text
                           deactivate = a.cmdDeActivate.Enabled
                           Return DialogResult.Cancel
                       End Function
            p.Menu("Activate Product")
            CollectionAssert.AreEqual({"Invalid email address", "This field is required"}, errors)
            Assert.AreEqual("Unable to activate.  Unable to verify information provided", status)
            Assert.IsFalse(deactivate)
            ' ReadFile must still give False after the refusal.
            Assert.IsFalse(New MyIsoStorage().ReadFile())
        Finally
            ' The server loops forever, so it is killed here whether or not the test passed.
            If Not server.HasExited Then server.Kill()
        End Try
    End Sub

    <Test>
    Public Sub Exit_ClosesTheWindowSavingTheMasks()
        Dim p As New Program(folder, "*.txt", "hello")
        p.Click(p.Form.cmdSearch)
        p.Menu("Exit")
        ' Exit disposes the form, and the masks saved on the way out load back through Settings.
        Assert.IsTrue(p.Form.IsDisposed)
        Dim saved As New Settings
        saved.LoadMySettings()
        CollectionAssert.AreEqual({"*.txt"}, saved.FileMask)
    End Sub
End Class

Imports SearchAndReplace

' The rules and error paths that the jobs rest on.
Public Class RuleTests
    Inherits FolderFixture

    <Test>
    Public Sub Search_MissingStartFolderGivesAnErrorAndNoResult()
        ' The start path names a folder that MakeFiles never creates, so the search should show
        ' exactly one modal window, captioned "Error", and fill no rows.
        Dim p As New Program(Path.Combine(folder, "missing"), "*.txt", "hello")
        p.Click(p.Form.cmdSearch)
        CollectionAssert.AreEqual({"Error"}, p.Captions)
        Assert.IsEmpty(p.Rows)
    End Sub

    <Test>
    Public Sub Search_CountsOccurrencesWithoutOverlap()
        ' "aaaa" holds "aa" at positions 0 and 2, so a count that skips past each match gives 2
        ' rather than 3.
        File.WriteAllText(Path.Combine(folder, "b.txt"), "aaaa")
        Dim p As New Program(folder, "b.txt", "aa")
        p.Click(p.Form.cmdSearch)
        CollectionAssert.AreEqual({"b.txt=2"}, p.Rows)
    End Sub

    <Test>
    Public Sub FileMaskHistory_KeepsEachMaskOnceComparingCase()
        Dim p As New Program(folder, "*.txt", "hello")
        p.Click(p.Form.cmdSearch)
        p.Click(p.Form.cmdSearch)
        ' Two searches with "*.txt" must store it once, and "*.TXT" differs only in case, so it is
        ' added as a second entry.
        p.Form.cboFileMask.Text = "*.TXT"
        p.Click(p.Form.cmdSearch)
        CollectionAssert.AreEqual({"*.txt", "*.TXT"}, p.Form.cboFileMask.Items)
        Assert.AreEqual("*.TXT", p.Form.cboFileMask.Text)
    End Sub

    <Test>
    Public Sub OpenSearch_CancelledDialogLoadsNothing()
        Dim p As New Program(folder, "*.txt", "hello")
        ' Every modal window, the file dialog included, is closed with Cancel, so all three fields
        ' must keep their values.
        p.Answer = Function(f) DialogResult.Cancel
        p.Menu("Open Search")
        Assert.AreEqual({folder, "*.txt", "hello"}, {p.Form.txtStartPath.Text, p.Form.cboFileMask.Text, p.Form.txtSearchText.Text})
    End Sub

    ''' <summary>
    ''' The ten-second timeout fails the test if the long run of digits is not answered promptly.
    ''' </summary>
    <Test, Timeout(10000)>
    Public Sub IsNumeric_AcceptsNumbersAndAnswersALongRunOfDigitsAtOnce()
        Dim iso As New MyIsoStorage
        Assert.AreEqual({True, True, True, False}, {iso.IsNumeric("1,234.5"), iso.IsNumeric(".5"), iso.IsNumeric("1E+5"), iso.IsNumeric("1e5")})
        Assert.IsFalse(iso.IsNumeric(New String("1"c, 40) & "x"))
    End Sub

    <Test>
    Public Sub MyFileIO_UnreadableFileAndMissingFolderThrow()
        Dim bad = Path.Combine(folder, "b.txt")
        Dim load = Assert.Throws(Of ApplicationException)(Sub() Call New SearchSettings().LoadFromXML(bad))
        Assert.AreEqual("Could not load Settings", load.Message)
        ' The "missing" folder is never created, so saving there must fail.
        Dim search As New SearchSettings With {.filename = Path.Combine(folder, "missing", "my.gsr")}
        Assert.AreEqual("Could not save Settings", Assert.Throws(Of ApplicationException)(AddressOf search.SaveToXML).Message)
    End Sub
End Class

Imports SearchAndReplace

' Drives frmMain as a user would: the fields are filled, the buttons and menu items clicked, and each
' modal window the program opens (message box, file dialog, About box, activation screen) is answered.
Friend Class Program
    Public ReadOnly Form As New frmMain
    Public ReadOnly Captions As New List(Of String)
    Public Answer As Func(Of Form, DialogResult) = Function(f) DialogResult.OK

    Public Sub New(ByVal folder As String, ByVal mask As String, ByVal text As String)
        Form.Show()
        Form.txtStartPath.Text = folder
        Form.cboFileMask.Text = mask
        Form.txtSearchText.Text = text
    End Sub

    Public Sub Run(ByVal action As Action)
        Dim seen As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso seen.Add(o)).ToList
                                           Captions.Add(f.Text)
                                           f.DialogResult = Answer(f)
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ' Switches to the tab that holds the button first, as a user would.
    Public Sub Click(ByVal button As Button)
        Form.UltraTabControl1.SelectedTab = CType(button.Parent, Infragistics.Win.UltraWinTabControl.UltraTabPageControl).Tab
        Run(AddressOf button.PerformClick)
    End Sub

    ' Clicks the menu item with this caption, in the menu bar or any of its menus.
    Public Sub Menu(ByVal caption As String)
        Dim strip = Form._Form1_Toolbars_Dock_Area_Top.Controls.OfType(Of MenuStrip).Single
        Dim items = strip.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(i) i.DropDownItems.OfType(Of ToolStripMenuItem))
        Run(AddressOf items.First(Function(i) i.Text = caption).PerformClick)
    End Sub

    Public ReadOnly Property Rows As List(Of String)
        Get
            Return (From r As DataGridViewRow In Form.UltraGrid1.Rows Select Path.GetFileName(CStr(r.Cells(0).Value)) & "=" & CStr(r.Cells(1).Value)).ToList
        End Get
    End Property
End Class

' Each test gets a folder of its own with three files, and its own settings folder.
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class FolderFixture
    Protected folder As String

    <SetUp>
    Public Sub MakeFiles()
        folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(folder, "config"))
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        File.WriteAllText(Path.Combine(folder, "a.txt"), "Hello world, hello again")
        File.WriteAllText(Path.Combine(folder, "b.txt"), "nothing")
        File.WriteAllText(Path.Combine(folder, "sub", "c.vb"), "abc" & vbLf & "bcd hello" & vbLf)
    End Sub
End Class

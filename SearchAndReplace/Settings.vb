' Keeps a list of file masks stored in settings.xml under the user's application-data folder,
' inside a subfolder for the company name and then one for the product name. The constructor
' builds that path, creating any missing folder, and stores it in the inherited filename;
' LoadMySettings rebuilds the same path, loads from it and copies the mask list onto this
' instance.
Imports System.IO
Imports System.Xml
Imports XMLFileIO

Public Class Settings
    Inherits XMLFileIO.MyFileIO(Of Settings)

    ''' <summary>
    ''' Both the getter and the setter put an empty collection in place of Nothing, so callers can
    ''' add masks without a null check.
    ''' </summary>
    Private _FileMask As Specialized.StringCollection = New Specialized.StringCollection
    Public Property FileMask() As Specialized.StringCollection
        Get
            If _FileMask Is Nothing Then _FileMask = New Specialized.StringCollection
            Return _FileMask
        End Get
        Set(value As Specialized.StringCollection)
            If value Is Nothing Then
                _FileMask = New Specialized.StringCollection
            Else
                _FileMask = value
            End If
        End Set
    End Property


    Public Sub LoadMySettings() ' Load Settings from XML File
        Dim path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Windows.Forms.Application.CompanyName)
        If Not System.IO.Directory.Exists(path) Then System.IO.Directory.CreateDirectory(path)
        path = IO.Path.Combine(path, Windows.Forms.Application.ProductName)
        If Not System.IO.Directory.Exists(path) Then System.IO.Directory.CreateDirectory(path)
        path = IO.Path.Combine(path, "settings.xml")
        ' Loads from the path built here and not from the filename field, though both are built
        ' the same way.
        Dim x As Settings = Me.LoadFromXML(path)
        'Copy settings from the loaded file to the class
        Me.FileMask = x.FileMask
    End Sub

    Public Sub New() ' Constructor

        Dim path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Windows.Forms.Application.CompanyName)
        If Not System.IO.Directory.Exists(path) Then System.IO.Directory.CreateDirectory(path)
        path = IO.Path.Combine(path, Windows.Forms.Application.ProductName)
        If Not System.IO.Directory.Exists(path) Then System.IO.Directory.CreateDirectory(path)
        path = IO.Path.Combine(path, "settings.xml")
        ' Stores the path only; nothing is read from the file until LoadMySettings runs.
        filename = path
    End Sub
End Class

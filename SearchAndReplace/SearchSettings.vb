' Holds the options for one search-and-replace run: the starting folder, whether subfolders are
' included, a file mask, the search and replacement text, and the regex, multiline and match-case
' switches. Values arrive either through the eight-argument constructor or through LoadSearch,
' which reads a saved file with the inherited LoadFromXML and copies each value onto the current
' instance. The parameterless constructor leaves every string as Nothing and every flag False, and
' LoadSearch uses it to build the temporary object it loads through.
Imports System.IO
Imports System.Xml
Imports XMLFileIO

Public Class SearchSettings
    Inherits XMLFileIO.MyFileIO(Of SearchSettings)

    Private _startpath As String
    Public Property StartPath() As String
        Get
            Return _startpath
        End Get
        Set(value As String)
            _startpath = value
        End Set
    End Property

    Private _subdirs As Boolean
    Public Property SubDirs() As Boolean
        Get
            Return _subdirs
        End Get
        Set(value As Boolean)
            _subdirs = value
        End Set
    End Property

    Private _filemask As String
    Public Property FileMask() As String
        Get
            Return _filemask
        End Get
        Set(value As String)
            _filemask = value
        End Set
    End Property

    Private _searchtext As String
    Public Property SearchText() As String
        Get
            Return _searchtext
        End Get
        Set(value As String)
            _searchtext = value
        End Set
    End Property

    Private _replacetext As String
    Public Property ReplaceText() As String
        Get
            Return _replacetext
        End Get
        Set(value As String)
            _replacetext = value
        End Set
    End Property

    Private _regex As Boolean
    Public Property Regex() As Boolean
        Get
            Return _regex
        End Get
        Set(value As Boolean)
            _regex = value
        End Set
    End Property

    Private _multiline As Boolean
    Public Property MultiLine() As Boolean
        Get
            Return _multiline
        End Get
        Set(value As Boolean)
            _multiline = value
        End Set
    End Property

    Private _matchcase As Boolean
    Public Property MatchCase() As Boolean
        Get
            Return _matchcase
        End Get
        Set(value As Boolean)
            _matchcase = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves all strings Nothing and all flags False until a property setter or LoadSearch fills
    ''' them.
    ''' </summary>
    Public Sub New()
    End Sub

    ' Constructor
    Public Sub New(ByVal strStartPath As String, ByVal bolSubDirs As Boolean, ByVal strFileMask As String, ByVal strSearchText As String, ByVal strReplaceText As String, ByVal bolRegex As Boolean, ByVal bolMultiLine As Boolean, ByVal bolMatchCase As Boolean)
        _startpath = strStartPath
        _subdirs = bolSubDirs
        _filemask = strFileMask
        _searchtext = strSearchText
        _replacetext = strReplaceText
        _regex = bolRegex
        _multiline = bolMultiLine
        _matchcase = bolMatchCase
    End Sub

    ''' <summary>
    ''' Copies values field by field instead of replacing the object, because a Sub cannot swap out
    ''' Me, so every caller holding this instance sees the loaded values.
    ''' </summary>
    Public Sub LoadSearch(ByVal strFileName As String)
        ' This instance only serves as the receiver for LoadFromXML; the next line replaces it
        ' with the object that call returns.
        Dim x As New SearchSettings                 ' Load Settings from XML File
        x = x.LoadFromXML(strFileName) 'Load Settings from XMLFile

        'Copy settings from Xml file to the class
        _startpath = x.StartPath
        _subdirs = x.SubDirs
        _filemask = x.FileMask
        _searchtext = x.SearchText
        _replacetext = x.ReplaceText
        _regex = x.Regex
        _multiline = x.MultiLine
        _matchcase = x.MatchCase
        ' The fields above already hold their own copies of the loaded values, so releasing the
        ' loaded object loses nothing.
        x = Nothing
    End Sub
End Class

Imports System.Text.RegularExpressions
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Xml

''' <summary>
''' Class for storing the search results
''' </summary>
Public Class FileResults

    Private _filename As String
    Private _matches As Integer

    Public Property FileName() As String
        Get
            Return _filename
        End Get
        Set(ByVal Value As String)
            _filename = Value
        End Set
    End Property

    Public Property Matches() As Integer
        Get
            Return _matches
        End Get
        Set(ByVal Value As Integer)
            _matches = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal strFileName As String, ByVal intMatches As Integer)
        FileName = strFileName
        Matches = intMatches
    End Sub

End Class

''' <summary>
''' Class for storing the user activation information in an isolated storage file
''' </summary>
Public Class MyIsoStorage

#Region "Member Variables"
    Private _email As String
    Private _serialnum As String
    Private _id As Integer
#End Region

#Region "Public Methods"
    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property

    Public Property SerialNum() As String
        Get
            Return _serialnum
        End Get
        Set(ByVal Value As String)
            _serialnum = Value
        End Set
    End Property

    Public Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
#End Region

    Public Sub New()

    End Sub

    Public Sub New(ByVal strEmail As String, ByVal strSerialNum As String, ByVal intID As Integer)
        Me.Email = strEmail
        Me.SerialNum = strSerialNum
        Me.ID = intID
    End Sub

    ''' <summary>
    ''' All three methods use the same user and domain store and the same file name, so they see the
    ''' same file. Returns True only if the whole document was written.
    ''' </summary>
    Public Function SaveFile() As Boolean

        Try
            ' Get the user store for a domain.
            Dim myStore As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain
            ' Make a new Isolated Storage file stream named UserSettingsXML.xml.
            Dim myIsoStream As New IsolatedStorageFileStream("UserSettingsXML.xml", FileMode.Create, myStore)
            ' Make a writer that makes it easy to write XML text.
            Dim writer As New XmlTextWriter(myIsoStream, System.Text.Encoding.UTF8)
            ' Make the file pretty with the XmlTextWriter.Formatting property.
            writer.Formatting = Formatting.Indented
            ' Write the XML declaration. XmlTextWriter takes care of the encoding value.
            writer.WriteStartDocument()
            ' Write our root node for this file. Every XML file has one. In our case it is
            ' the UserActivation node.
            writer.WriteStartElement("UserActivation")
            writer.WriteStartElement("Email")
            ' Write the e-mail address.
            writer.WriteString(Me.Email)
            writer.WriteEndElement()
            writer.WriteStartElement("SerialNumber")
            writer.WriteString(Me.SerialNum)
            writer.WriteEndElement()
            writer.WriteStartElement("ID")
            ' ReadFile parses this text back with CInt, so the two must stay in step.
            writer.WriteString(CStr(Me.ID))
            writer.WriteEndElement()
            ' Closes the UserActivation root element.
            writer.WriteEndElement()
            writer.Flush()
            writer.Close()
            ' Close the stream.
            myIsoStream.Close()
            ' Close the store.
            myStore.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' This Function reads and reconstitues our XML
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReadFile() As Boolean

        Try
            Dim intID As Integer = 0
            'Get the user store for the domain.
            Dim myStore As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain
            ' Get a list of the files named UserSettingsXML.xml.
            Dim strFiles() As String = myStore.GetFileNames("UserSettingsXML.xml")
            ' Loop through the list of file names one by one.
            For Each myFile As String In strFiles
                ' The pattern is the exact file name, so at most this one name comes back. Exit
                ' For stops after reading it once.
                If myFile = "UserSettingsXML.xml" Then
                    ' Open a stream reader on the isolated storage file.
                    Dim sr As New StreamReader(New IsolatedStorageFileStream("UserSettingsXML.xml", FileMode.Open, myStore))

                    ' Open an Xml reader and point it to the stream reader.
                    Dim xtr As New XmlTextReader(sr)
                    ' With no resolver, DTD and external entity references are not fetched while
                    ' parsing.
                    xtr.XmlResolver = Nothing
                    ' Read one node in the UserSettingsXML.xml file at a time.
                    Do While xtr.Read()
                        Select Case xtr.Name
                            Case "Email"
                                Me.Email = xtr.ReadString()
                            Case "SerialNumber"
                                Me.SerialNum = xtr.ReadString()
                            Case "ID"
                                ' Non-numeric ID text makes CInt throw, so ReadFile returns False
                                ' through the Catch.
                                Me.ID = CInt(xtr.ReadString)
                        End Select
                    Loop
                    xtr.Close()
                    sr.Close()
                    Exit For
                End If
            Next
            myStore.Close()
            ' Success means a positive ID was read. A missing file, an ID of zero or below, or no
            ' ID element all give False, even if Email or SerialNum were set.
            If Me.ID > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function DeleteFile() As Boolean

        Try
            Dim myStore As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain
            ' A missing file or any other failure returns False.
            myStore.DeleteFile("UserSettingsXML.xml")
            myStore.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#Region "Public Methods"
    Public Function IsNumeric(ByVal inputString As String) As Boolean

        ' Accepts an optional sign, digits with optional commas, an optional decimal point and an
        ' exponent that must carry a sign. "1,234.5", ".5" and "1E+5" match, but "1e5" does not. A
        ' Nothing input makes Match throw instead of returning False.
        Dim onlyNumbers As Regex = New Regex("(^[-+]?\d[\d,]*(\.\d*)?([Ee][-+]\d*)?$)|(^[-+]?[\d,]*\.\d+([Ee][-+]\d*)?$)")
        Return onlyNumbers.Match(inputString).Success

    End Function
#End Region

End Class

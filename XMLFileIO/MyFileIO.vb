''' <summary>
''' Writes the object itself to an XML file at a stored path, and reads an object of type T back
''' from such a file, using an XmlSerializer built for T. Set filename and then call SaveToXML, or
''' pass a path to LoadFromXML, which keeps that path for later saves. Both directions wrap any
''' failure in an ApplicationException with the original exception as the inner one.
''' </summary>
<Serializable()> _
Public MustInherit Class MyFileIO(Of T)
    Private _filename As String


    Public Sub New()

    End Sub
    Public Property filename() As String
        Get
            Return _filename
        End Get
        Set(ByVal value As String)
            _filename = value
        End Set
    End Property
    Public Sub SaveToXML()
        Save()
    End Sub
    Public Function LoadFromXML(ByVal FileName As String) As T
        ' The path is kept, so a later SaveToXML writes back to the same file.
        _filename = FileName
        Return Load()
    End Function
    Private Function GetFileStreamForWriting() As System.IO.Stream
        Try
            ' FileMode.Create empties an existing file before writing, and FileShare.None stops
            ' other opens until the stream closes.
            Return New System.IO.FileStream(_filename, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function GetFileStreamForReading() As System.IO.Stream
        ' OpenOrCreate makes an empty file when none exists; deserializing that empty stream
        ' throws, which Load reports as "Could not load Settings".
        Return New System.IO.FileStream(_filename, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read, System.IO.FileShare.Read)
    End Function
    Private Sub Save()
        Try
            Using stream As System.IO.Stream = GetFileStreamForWriting()
                Dim x As New System.Xml.Serialization.XmlSerializer(GetType(T))
                ' The serializer is built for T but writes Me, so the concrete instance must be a
                ' T.
                x.Serialize(stream, Me)
                stream.Close()
            End Using
        Catch ex As Exception

            Throw New ApplicationException("Could not save Settings", ex)
        End Try
    End Sub
    Private Function Load() As T
        Dim stream As System.IO.Stream = GetFileStreamForReading()

        Try
            Dim x As New System.Xml.Serialization.XmlSerializer(GetType(T))
            Dim dataSet As T = CType(x.Deserialize(stream), T)
            stream.Close()
            Return dataSet
        Catch ex As Exception
            stream.Close()
            Throw New ApplicationException("Could not load Settings", ex)
        Finally
        End Try
    End Function
End Class

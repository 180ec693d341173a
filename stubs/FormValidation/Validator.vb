' Stands in for the FormValidation library, which no registry serves: it checks the fields added to it
' and marks each one that fails on the error provider it is given.
Public Class Validator
    Public Enum ControlType
        TextBox
    End Enum

    Private ReadOnly _fields As New List(Of Tuple(Of Control, String, String))

    Public SetErrorProvider As ErrorProvider

    ' A field with a pattern must match it; a field without one must not be empty.
    Public Sub Add(ByVal field As Control, ByVal type As ControlType, Optional ByVal pattern As String = Nothing, Optional ByVal message As String = "This field is required")
        _fields.Add(Tuple.Create(field, pattern, message))
    End Sub

    Public ReadOnly Property IsValid As Boolean
        Get
            IsValid = True
            For Each f In _fields
                Dim ok = If(f.Item2 Is Nothing, f.Item1.Text <> "", Regex.IsMatch(f.Item1.Text, f.Item2))
                SetErrorProvider.SetError(f.Item1, If(ok, "", f.Item3))
                IsValid = IsValid And ok
            Next
        End Get
    End Property
End Class

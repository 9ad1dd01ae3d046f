Option Strict On

'Base class for parsing a record
Friend Class ParseRec
    Private src As String = ""
    Private ExcPrefix As String = "Parse Record "
    Protected Fields As Collection
    ''' <summary>
    ''' Splits on commas into a 1-based Collection, so the first field is Fields(1). Returns False
    ''' only when a non-empty record holds no comma. An empty record returns True with no fields. A
    ''' trailing comma adds no empty field.
    ''' </summary>
    Protected Function GetFields(ByVal rec As String) As Boolean
        Dim fld As String
        Dim pos As Integer = 0
        Dim lastpos As Integer

        src = rec
        lastpos = pos
        Fields = New Collection()
        While lastpos < rec.Length
            pos = rec.IndexOf(",", lastpos)
            If pos < 0 Then
                ' No more commas
                If Fields.Count = 0 Then
                    ' No fields found? No good
                    Return False
                Else
                    ' Copy rest of string as last field
                    fld = rec.Substring(lastpos, rec.Length - lastpos)
                    Fields.Add(fld)
                    Return True
                End If
            End If
            ' Copy field from last position to this comma
            fld = rec.Substring(lastpos, pos - lastpos)
            lastpos = pos + 1
            Fields.Add(fld)

        End While
        Return True
    End Function

    Protected Property ExceptionPrefix() As String
        Get
            Return ExcPrefix
        End Get
        Set(ByVal Value As String)
            ExcPrefix = Value
        End Set
    End Property

    ''' <summary>
    ''' Always throws. The message ends with the whole source record kept by GetFields.
    ''' </summary>
    Protected Sub ThrowExc(ByVal msg As String)
        Throw New Exception(ExcPrefix & " - " & msg & " " & src)
    End Sub
    Public Sub New()
    End Sub


End Class

' Parses one comma-separated line into an integer id and a name; Clear resets both fields so one
' instance can be reused across records.
Option Strict On

Friend Class LookupData

    Public id As Integer
    Public name As String

    Sub New()
        Clear()
    End Sub
    Public Sub Clear()
        name = ""
        id = 0
    End Sub

    Public Function ParseRecord(ByVal rec As String) As Boolean
        Dim cpos As Integer = 0
        Dim spos As Integer = 0
        Dim lim As Integer = rec.Length - 1
        Dim fieldcount As Integer = 0
        Dim sepPos As Integer = 0
        Dim s As String = ""
        Dim fldlen As Integer = 0

        ' Strings shorter than two characters are rejected, and lines starting with "#" are
        ' skipped as comments.
        If lim < 1 Then Return False ' Empty string?
        ' skip field if comment marker at start
        If rec.Length < 1 Or rec.Substring(0, 1) = "#" Then Return False

        sepPos = rec.IndexOf(",")
        ' In "5,abc", the id becomes 5 and the last field runs to the end of the string, so the
        ' name is "abc"; a third field ends parsing with True.
        While sepPos <> -1 And cpos < rec.Length
            s = rec.Substring(cpos, sepPos - cpos)
            Select Case fieldcount
                Case 0 : id = CType(s, Integer)
                Case 1 : name = s
                Case Else : GoTo bFound
            End Select
            fieldcount += 1
            cpos = sepPos + 1
            ' With a trailing comma right after the first field, as in "5,", the method returns
            ' False even though the id is already set.
            If cpos >= rec.Length Then
                If fieldcount > 1 Then
                    Exit While
                Else
                    Return False
                End If
            End If
            sepPos = rec.IndexOf(",", cpos)
            If sepPos = -1 Then sepPos = rec.Length
        End While
bFound:
        Return True
    End Function

End Class

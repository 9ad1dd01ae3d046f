''' <summary>
''' Holds one field definition read from a comma-separated line whose columns are, in order: name,
''' type, length, description, key flag, required flag and zero-length-allowed flag. ParseRecord
''' resets the values through Clear before filling them, so a reused instance does not keep earlier
''' values once a line passes the length check.
''' </summary>
Friend Class FieldDesc

    Public Const FIELDSEP As String = ","

    Public name As String
    Public [type] As String
    Public length As Integer
    Public description As String
    Public required As Boolean
    Public zerolengthok As Boolean
    Public key As Boolean

    Public Sub New()
        Clear()
    End Sub

    Public Sub Clear()
        name = ""
        [type] = ""
        length = 0
        description = ""
        required = False
        zerolengthok = True
        key = False
    End Sub

    ' Parse one comma separated field description line
    Public Function ParseRecord(ByVal rec As String) As Boolean
        Dim startPos As Integer = 0
        Dim lastIdx, fieldNo As Integer
        Dim fld As String
        Dim sepPos As Integer

        fld = ""
        fieldNo = 0
        lastIdx = rec.Length - 1
        ' Lines shorter than two characters are rejected before Clear runs, leaving the previous
        ' values in place.
        If lastIdx < 1 Then Return False

        Clear()
        ' skip comment lines
        If rec.Length < 1 Or rec.Substring(0, 1) = "#" Then Return False

        sepPos = rec.IndexOf(FIELDSEP)
        ' Fields are cut between separators. For "id,int,4", the last field has no comma after it,
        ' so sepPos becomes rec.Length, giving name "id", type "int" and length 4, and the result
        ' is True.
        While Not (sepPos = -1) And startPos <= rec.Length - 1
            fld = rec.Substring(startPos, sepPos - startPos)
            Select Case fieldNo
                Case 0
                    name = fld
                Case 1
                    [type] = fld
                Case 2
                    Try
                        ' A non-numeric length becomes 0.
                        length = Convert.ToInt32(fld)
                    Catch ex As Exception
                        length = 0
                    End Try
                Case 3
                    description = fld
                Case 4
                    ' Flag text other than Y or N (any case) leaves the default from Clear.
                    If fld.ToUpper = "Y" Then
                        key = True
                    ElseIf fld.ToUpper = "N" Then
                        key = False
                    End If
                Case 5
                    If fld.ToUpper = "Y" Then
                        required = True
                    ElseIf fld.ToUpper = "N" Then
                        required = False
                    End If
                Case 6
                    If fld.ToUpper = "Y" Then
                        zerolengthok = True
                    ElseIf fld.ToUpper = "N" Then
                        zerolengthok = False
                    End If
                Case Else
                    Exit While
            End Select

            fieldNo += 1
            startPos = sepPos + 1
            ' A trailing comma ends parsing: the line is accepted only if at least three fields
            ' were read. For example, "id,int," stops after two fields and returns False.
            If startPos >= rec.Length Then
                If fieldNo > 2 Then Exit While
                Return False
            End If
            sepPos = rec.IndexOf(FIELDSEP, startPos)
            If sepPos = -1 Then sepPos = rec.Length
        End While

        ' A line with no comma at all never enters the loop and is rejected.
        If fieldNo = 0 Then Return False
        Return True
    End Function

End Class

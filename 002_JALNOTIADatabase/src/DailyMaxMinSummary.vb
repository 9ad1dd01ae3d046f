' Tracks one extreme of a series of integer readings, with the date on which that extreme was
' first seen and how many readings have matched it. The caller picks the direction in the
' constructor, seeds the tracker with Init from the first reading, and then passes each later
' reading to CheckRecord. A new extreme replaces the value and date and resets the count to 1,
' while an equal reading only raises the count.
Option Explicit On
Option Strict On


Public Class DailyMaxMinSummary
    Public Enum CompareDirection
        Maximum = 0
        Minimum = 1
        MinimumWithZero = 2
    End Enum
    Public LimVal As Integer
    Public LimDate As Date
    Public LimCount As Integer
    Private Direction As CompareDirection

    Public Sub New(ByVal dir As CompareDirection)
        Direction = dir
    End Sub
    ''' <summary>
    ''' Call this before CheckRecord. Otherwise LimVal starts at 0, which becomes the bound to beat.
    ''' </summary>
    Public Sub Init(ByVal val As Integer, ByVal dt As Date)
        LimVal = val
        LimDate = dt
        LimCount = 1
    End Sub
    Public Sub CheckRecord(ByVal val As Integer, ByVal dt As Date)
        If Me.Direction = DailyMaxMinSummary.CompareDirection.Maximum Then
            If val > LimVal Then
                LimVal = val
                LimDate = dt
                LimCount = 1
            ElseIf val = LimVal Then
                LimCount += 1
            End If
        ElseIf Me.Direction = DailyMaxMinSummary.CompareDirection.Minimum Then
            ' Minimum mode takes only positive values as a new minimum. For example, with LimVal
            ' 5, a reading of 0 changes nothing and a reading of 3 sets LimVal to 3 and the count
            ' to 1. Ties are still counted, so a tracker seeded with 0 counts every later 0.
            If (val < LimVal) And (val > 0) Then
                LimVal = val
                LimDate = dt
                LimCount = 1
            ElseIf val = LimVal Then
                LimCount += 1
            End If

        Else
            ' MinimumWithZero accepts any lower value, including zero and negatives, as the new
            ' minimum.
            If val < LimVal Then
                LimVal = val
                LimDate = dt
                LimCount = 1
            ElseIf val = LimVal Then
                LimCount += 1
            End If
        End If
    End Sub
End Class
